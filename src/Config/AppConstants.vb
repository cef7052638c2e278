' Holds one shared text value, read from the resource lookup by numeric key.
Namespace Config
Module AppConstants
    Public ConfigValue As String = ResourceStrings.ResourceLookup.GetString(1272)
End Module
End Namespace
