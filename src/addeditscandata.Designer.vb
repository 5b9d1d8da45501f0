<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addeditscandata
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(addeditscandata))
        Me.dtdatetime = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmatter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbtype = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbcourier = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttrackingnumber = New System.Windows.Forms.TextBox()
        Me.btnok = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.c1txtAmount = New C1.Win.C1Input.C1TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtuserid = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtuniqueidentifier = New System.Windows.Forms.TextBox()
        CType(Me.c1txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtdatetime
        '
        Me.dtdatetime.CustomFormat = "MMM dd, yyyy hh:mmtt"
        Me.dtdatetime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtdatetime.Location = New System.Drawing.Point(122, 23)
        Me.dtdatetime.Name = "dtdatetime"
        Me.dtdatetime.Size = New System.Drawing.Size(200, 20)
        Me.dtdatetime.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date / Time"
        '
        'txtmatter
        '
        Me.txtmatter.Location = New System.Drawing.Point(122, 80)
        Me.txtmatter.Name = "txtmatter"
        Me.txtmatter.Size = New System.Drawing.Size(200, 20)
        Me.txtmatter.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Matter"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Type"
        '
        'cmbtype
        '
        Me.cmbtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtype.FormattingEnabled = True
        Me.cmbtype.Items.AddRange(New Object() {"Postage", "Courier", "Delivery", "Local"})
        Me.cmbtype.Location = New System.Drawing.Point(122, 112)
        Me.cmbtype.Name = "cmbtype"
        Me.cmbtype.Size = New System.Drawing.Size(200, 21)
        Me.cmbtype.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Amount"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Courier"
        '
        'cmbcourier
        '
        Me.cmbcourier.FormattingEnabled = True
        Me.cmbcourier.Location = New System.Drawing.Point(122, 177)
        Me.cmbcourier.Name = "cmbcourier"
        Me.cmbcourier.Size = New System.Drawing.Size(200, 21)
        Me.cmbcourier.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Tracking Number"
        '
        'txttrackingnumber
        '
        Me.txttrackingnumber.Location = New System.Drawing.Point(122, 210)
        Me.txttrackingnumber.Name = "txttrackingnumber"
        Me.txttrackingnumber.Size = New System.Drawing.Size(200, 20)
        Me.txttrackingnumber.TabIndex = 11
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(166, 277)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(75, 23)
        Me.btnok.TabIndex = 13
        Me.btnok.Text = "Ok"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(247, 277)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 23)
        Me.btncancel.TabIndex = 14
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'c1txtAmount
        '
        Me.c1txtAmount.AcceptsEscape = False
        Me.c1txtAmount.CustomFormat = "#.##"
        Me.c1txtAmount.DisplayFormat.FormatType = CType(4, C1.Win.C1Input.FormatTypeEnum)
        Me.c1txtAmount.DisplayFormat.Inherit = CType(212, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.c1txtAmount.DisplayFormat.NullText = "0.00"
        Me.c1txtAmount.Location = New System.Drawing.Point(122, 145)
        Me.c1txtAmount.Name = "c1txtAmount"
        Me.c1txtAmount.NullText = "0.00"
        Me.c1txtAmount.Size = New System.Drawing.Size(200, 20)
        Me.c1txtAmount.TabIndex = 15
        Me.c1txtAmount.Tag = Nothing
        Me.c1txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c1txtAmount.Value = "0.00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "User ID"
        '
        'txtuserid
        '
        Me.txtuserid.Location = New System.Drawing.Point(122, 51)
        Me.txtuserid.Name = "txtuserid"
        Me.txtuserid.Size = New System.Drawing.Size(200, 20)
        Me.txtuserid.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 244)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Details"
        '
        'txtuniqueidentifier
        '
        Me.txtuniqueidentifier.Location = New System.Drawing.Point(122, 241)
        Me.txtuniqueidentifier.Name = "txtuniqueidentifier"
        Me.txtuniqueidentifier.Size = New System.Drawing.Size(200, 20)
        Me.txtuniqueidentifier.TabIndex = 18
        '
        'addeditscandata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(348, 312)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtuniqueidentifier)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtuserid)
        Me.Controls.Add(Me.c1txtAmount)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txttrackingnumber)
        Me.Controls.Add(Me.cmbcourier)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbtype)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtmatter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtdatetime)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addeditscandata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scan Data"
        CType(Me.c1txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtdatetime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmatter As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbtype As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbcourier As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txttrackingnumber As System.Windows.Forms.TextBox
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents c1txtAmount As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtuserid As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtuniqueidentifier As System.Windows.Forms.TextBox
End Class
