<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterDevice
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegisterDevice))
        Me.txtunitid = New System.Windows.Forms.TextBox()
        Me.lblunitid = New System.Windows.Forms.Label()
        Me.btnsendkeycodetodevice = New System.Windows.Forms.Button()
        Me.btnretrieveunitid = New System.Windows.Forms.Button()
        Me.txtkeycode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtfolderpath = New System.Windows.Forms.TextBox()
        Me.btnbrowse = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'txtunitid
        '
        Me.txtunitid.Location = New System.Drawing.Point(10, 96)
        Me.txtunitid.Multiline = True
        Me.txtunitid.Name = "txtunitid"
        Me.txtunitid.ReadOnly = True
        Me.txtunitid.Size = New System.Drawing.Size(351, 87)
        Me.txtunitid.TabIndex = 0
        '
        'lblunitid
        '
        Me.lblunitid.AutoSize = True
        Me.lblunitid.Location = New System.Drawing.Point(22, 80)
        Me.lblunitid.Name = "lblunitid"
        Me.lblunitid.Size = New System.Drawing.Size(40, 13)
        Me.lblunitid.TabIndex = 1
        Me.lblunitid.Text = "Unit ID"
        '
        'btnsendkeycodetodevice
        '
        Me.btnsendkeycodetodevice.Location = New System.Drawing.Point(210, 312)
        Me.btnsendkeycodetodevice.Name = "btnsendkeycodetodevice"
        Me.btnsendkeycodetodevice.Size = New System.Drawing.Size(151, 23)
        Me.btnsendkeycodetodevice.TabIndex = 10
        Me.btnsendkeycodetodevice.Text = "Send Key Code to Device"
        Me.btnsendkeycodetodevice.UseVisualStyleBackColor = True
        '
        'btnretrieveunitid
        '
        Me.btnretrieveunitid.Location = New System.Drawing.Point(210, 189)
        Me.btnretrieveunitid.Name = "btnretrieveunitid"
        Me.btnretrieveunitid.Size = New System.Drawing.Size(151, 23)
        Me.btnretrieveunitid.TabIndex = 9
        Me.btnretrieveunitid.Text = "Retrieve Unit Id from Device"
        Me.btnretrieveunitid.UseVisualStyleBackColor = True
        '
        'txtkeycode
        '
        Me.txtkeycode.Location = New System.Drawing.Point(10, 250)
        Me.txtkeycode.Multiline = True
        Me.txtkeycode.Name = "txtkeycode"
        Me.txtkeycode.Size = New System.Drawing.Size(351, 56)
        Me.txtkeycode.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Key Code"
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(294, 369)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(67, 23)
        Me.btnclose.TabIndex = 13
        Me.btnclose.Text = "Close"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Sync Folder Path"
        '
        'txtfolderpath
        '
        Me.txtfolderpath.Location = New System.Drawing.Point(10, 37)
        Me.txtfolderpath.Multiline = True
        Me.txtfolderpath.Name = "txtfolderpath"
        Me.txtfolderpath.Size = New System.Drawing.Size(295, 22)
        Me.txtfolderpath.TabIndex = 15
        '
        'btnbrowse
        '
        Me.btnbrowse.Location = New System.Drawing.Point(311, 36)
        Me.btnbrowse.Name = "btnbrowse"
        Me.btnbrowse.Size = New System.Drawing.Size(50, 23)
        Me.btnbrowse.TabIndex = 16
        Me.btnbrowse.Text = "Browse"
        Me.btnbrowse.UseVisualStyleBackColor = True
        '
        'RegisterDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(378, 410)
        Me.Controls.Add(Me.btnbrowse)
        Me.Controls.Add(Me.txtfolderpath)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtkeycode)
        Me.Controls.Add(Me.btnsendkeycodetodevice)
        Me.Controls.Add(Me.btnretrieveunitid)
        Me.Controls.Add(Me.lblunitid)
        Me.Controls.Add(Me.txtunitid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegisterDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RegisterDevice"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtunitid As System.Windows.Forms.TextBox
    Friend WithEvents lblunitid As System.Windows.Forms.Label
    Friend WithEvents btnsendkeycodetodevice As System.Windows.Forms.Button
    Friend WithEvents btnretrieveunitid As System.Windows.Forms.Button
    Friend WithEvents txtkeycode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtfolderpath As System.Windows.Forms.TextBox
    Friend WithEvents btnbrowse As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
