Namespace VideoInfo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnFile = New System.Windows.Forms.Button()
        Me.lblFolder = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.rbTime = New System.Windows.Forms.RadioButton()
        Me.txtTimes = New System.Windows.Forms.TextBox()
        Me.rbCount = New System.Windows.Forms.RadioButton()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.btnCapture = New System.Windows.Forms.Button()
        Me.lvPics = New System.Windows.Forms.ListView()
        Me.btnExport = New System.Windows.Forms.Button()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(12, 15)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Text = "Video"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(100, 12)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(380, 20)
        '
        'btnFile
        '
        Me.btnFile.Location = New System.Drawing.Point(486, 10)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(86, 23)
        Me.btnFile.Text = "..."
        '
        'lblFolder
        '
        Me.lblFolder.AutoSize = True
        Me.lblFolder.Location = New System.Drawing.Point(12, 41)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.Text = "Folder"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(100, 38)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(380, 20)
        '
        'rbTime
        '
        Me.rbTime.Checked = True
        Me.rbTime.Location = New System.Drawing.Point(12, 65)
        Me.rbTime.Name = "rbTime"
        Me.rbTime.Size = New System.Drawing.Size(85, 20)
        Me.rbTime.Text = "By time"
        '
        'txtTimes
        '
        Me.txtTimes.Location = New System.Drawing.Point(100, 64)
        Me.txtTimes.Name = "txtTimes"
        Me.txtTimes.Size = New System.Drawing.Size(380, 20)
        '
        'rbCount
        '
        Me.rbCount.Location = New System.Drawing.Point(12, 91)
        Me.rbCount.Name = "rbCount"
        Me.rbCount.Size = New System.Drawing.Size(85, 20)
        Me.rbCount.Text = "By count"
        '
        'numCount
        '
        Me.numCount.Location = New System.Drawing.Point(100, 90)
        Me.numCount.Name = "numCount"
        Me.numCount.Size = New System.Drawing.Size(80, 20)
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(200, 93)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(250, 90)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(120, 20)
        '
        'btnCapture
        '
        Me.btnCapture.Location = New System.Drawing.Point(486, 88)
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.Size = New System.Drawing.Size(86, 23)
        Me.btnCapture.Text = "Capture"
        '
        'lvPics
        '
        Me.lvPics.Location = New System.Drawing.Point(12, 120)
        Me.lvPics.Name = "lvPics"
        Me.lvPics.Size = New System.Drawing.Size(560, 200)
        Me.lvPics.View = System.Windows.Forms.View.Details
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(486, 326)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(86, 23)
        Me.btnExport.Text = "Export"
        '
        'Main_Form
        '
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.btnFile)
        Me.Controls.Add(Me.lblFolder)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.rbTime)
        Me.Controls.Add(Me.txtTimes)
        Me.Controls.Add(Me.rbCount)
        Me.Controls.Add(Me.numCount)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.btnCapture)
        Me.Controls.Add(Me.lvPics)
        Me.Controls.Add(Me.btnExport)
        Me.Name = "Main_Form"
        Me.Text = "VideoInfo"
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents rbTime As System.Windows.Forms.RadioButton
    Friend WithEvents txtTimes As System.Windows.Forms.TextBox
    Friend WithEvents rbCount As System.Windows.Forms.RadioButton
    Friend WithEvents numCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnCapture As System.Windows.Forms.Button
    Friend WithEvents lvPics As System.Windows.Forms.ListView
    Friend WithEvents btnExport As System.Windows.Forms.Button
End Class
End Namespace
