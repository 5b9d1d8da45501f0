<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class courieremailserver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(courieremailserver))
        Me.txtsmtpemailaddress = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtsmtpemailpassword = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chksmtpauthenticationrequired = New System.Windows.Forms.CheckBox
        Me.txtsmtpemailserver = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnok = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtsmtpport = New System.Windows.Forms.TextBox
        Me.txtdefaultemailaddress = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtsmtpemailaddress
        '
        Me.txtsmtpemailaddress.Location = New System.Drawing.Point(90, 33)
        Me.txtsmtpemailaddress.Name = "txtsmtpemailaddress"
        Me.txtsmtpemailaddress.Size = New System.Drawing.Size(257, 20)
        Me.txtsmtpemailaddress.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Email Address"
        '
        'txtsmtpemailpassword
        '
        Me.txtsmtpemailpassword.Location = New System.Drawing.Point(90, 57)
        Me.txtsmtpemailpassword.Name = "txtsmtpemailpassword"
        Me.txtsmtpemailpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsmtpemailpassword.Size = New System.Drawing.Size(149, 20)
        Me.txtsmtpemailpassword.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 16)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "Password"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Smtp"
        '
        'chksmtpauthenticationrequired
        '
        Me.chksmtpauthenticationrequired.Location = New System.Drawing.Point(15, 130)
        Me.chksmtpauthenticationrequired.Name = "chksmtpauthenticationrequired"
        Me.chksmtpauthenticationrequired.Size = New System.Drawing.Size(180, 24)
        Me.chksmtpauthenticationrequired.TabIndex = 8
        Me.chksmtpauthenticationrequired.Text = "Smtp Requires Authentication"
        '
        'txtsmtpemailserver
        '
        Me.txtsmtpemailserver.Location = New System.Drawing.Point(90, 81)
        Me.txtsmtpemailserver.Name = "txtsmtpemailserver"
        Me.txtsmtpemailserver.Size = New System.Drawing.Size(257, 20)
        Me.txtsmtpemailserver.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 16)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Smtp Server"
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(191, 225)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(75, 23)
        Me.btnok.TabIndex = 5
        Me.btnok.Text = "Ok"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(272, 225)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(75, 23)
        Me.btnclose.TabIndex = 6
        Me.btnclose.Text = "Close"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Smtp Port"
        '
        'txtsmtpport
        '
        Me.txtsmtpport.Location = New System.Drawing.Point(90, 106)
        Me.txtsmtpport.Name = "txtsmtpport"
        Me.txtsmtpport.Size = New System.Drawing.Size(46, 20)
        Me.txtsmtpport.TabIndex = 3
        Me.txtsmtpport.Text = "25"
        '
        'txtdefaultemailaddress
        '
        Me.txtdefaultemailaddress.Location = New System.Drawing.Point(129, 192)
        Me.txtdefaultemailaddress.Name = "txtdefaultemailaddress"
        Me.txtdefaultemailaddress.Size = New System.Drawing.Size(218, 20)
        Me.txtdefaultemailaddress.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(266, 39)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Default Email Address to send courier links to if no user or no email setup for u" & _
            "ser."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 16)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Default Email Address"
        '
        'courieremailserver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(359, 260)
        Me.Controls.Add(Me.txtdefaultemailaddress)
        Me.Controls.Add(Me.txtsmtpport)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtsmtpemailaddress)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.txtsmtpemailpassword)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chksmtpauthenticationrequired)
        Me.Controls.Add(Me.txtsmtpemailserver)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "courieremailserver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Courier Email Server"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtsmtpemailaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtsmtpemailpassword As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chksmtpauthenticationrequired As System.Windows.Forms.CheckBox
    Friend WithEvents txtsmtpemailserver As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtsmtpport As System.Windows.Forms.TextBox
    Friend WithEvents txtdefaultemailaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
