<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.btncancel = New System.Windows.Forms.Button()
        Me.txtexportpath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnexportpath = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbdatetime = New System.Windows.Forms.GroupBox()
        Me.lblend1 = New System.Windows.Forms.Label()
        Me.lbldatetimeendpos = New System.Windows.Forms.Label()
        Me.lblstart1 = New System.Windows.Forms.Label()
        Me.lblorder1 = New System.Windows.Forms.Label()
        Me.numorderdatetime = New System.Windows.Forms.NumericUpDown()
        Me.numstartdatetime = New System.Windows.Forms.NumericUpDown()
        Me.txtdatetimeformat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkincludepostagetype = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.gbpostagetype = New System.Windows.Forms.GroupBox()
        Me.txttypelocal = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblend2 = New System.Windows.Forms.Label()
        Me.numpostagetypeendpos = New System.Windows.Forms.NumericUpDown()
        Me.lblstart2 = New System.Windows.Forms.Label()
        Me.lblorder2 = New System.Windows.Forms.Label()
        Me.numorderpostagetype = New System.Windows.Forms.NumericUpDown()
        Me.numstartpostagetype = New System.Windows.Forms.NumericUpDown()
        Me.txttypedelivery = New System.Windows.Forms.TextBox()
        Me.txttypecourier = New System.Windows.Forms.TextBox()
        Me.txttypepostage = New System.Windows.Forms.TextBox()
        Me.lbldelivery = New System.Windows.Forms.Label()
        Me.lblcourier = New System.Windows.Forms.Label()
        Me.lblpostage = New System.Windows.Forms.Label()
        Me.gbmatter = New System.Windows.Forms.GroupBox()
        Me.rbmatterspaceprepend = New System.Windows.Forms.RadioButton()
        Me.rbmatternoprepend = New System.Windows.Forms.RadioButton()
        Me.lblend3 = New System.Windows.Forms.Label()
        Me.nummatterendpos = New System.Windows.Forms.NumericUpDown()
        Me.nummatterprependmaxlength = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblstart3 = New System.Windows.Forms.Label()
        Me.lblorder3 = New System.Windows.Forms.Label()
        Me.txtmattersuffix = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numordermatter = New System.Windows.Forms.NumericUpDown()
        Me.numstartmatter = New System.Windows.Forms.NumericUpDown()
        Me.txtmatterprefix = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbamount = New System.Windows.Forms.GroupBox()
        Me.rbamount0prepend = New System.Windows.Forms.RadioButton()
        Me.numamountprependmaxlength = New System.Windows.Forms.NumericUpDown()
        Me.rbamountspaceprepend = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rbamountnoprepend = New System.Windows.Forms.RadioButton()
        Me.lblend4 = New System.Windows.Forms.Label()
        Me.numamountendpos = New System.Windows.Forms.NumericUpDown()
        Me.lblstart4 = New System.Windows.Forms.Label()
        Me.lblorder4 = New System.Windows.Forms.Label()
        Me.numorderamount = New System.Windows.Forms.NumericUpDown()
        Me.numstartamount = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numamountdecimalplaces = New System.Windows.Forms.NumericUpDown()
        Me.chkamountincludedollarsign = New System.Windows.Forms.CheckBox()
        Me.rbfixedstartpostion = New System.Windows.Forms.RadioButton()
        Me.gbfieldseparation = New System.Windows.Forms.GroupBox()
        Me.rbtabdelimited = New System.Windows.Forms.RadioButton()
        Me.rbcommadelimited = New System.Windows.Forms.RadioButton()
        Me.txtexportfilename = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkfilenameprefixdatetimestamp = New System.Windows.Forms.CheckBox()
        Me.btnok = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.gbdexco = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdexcouserid = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtdexcofullusername = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtdexcolawyer = New System.Windows.Forms.TextBox()
        Me.gbcouriertracking = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numCourierTrackingLength = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkAppendCourierTracking = New System.Windows.Forms.CheckBox()
        Me.gbappendsuffix = New System.Windows.Forms.GroupBox()
        Me.txtsuffix = New System.Windows.Forms.TextBox()
        Me.chkappendsuffix = New System.Windows.Forms.CheckBox()
        Me.gbexportcourierdetails = New System.Windows.Forms.GroupBox()
        Me.chkappendcourierdetails = New System.Windows.Forms.CheckBox()
        Me.gbdatetime.SuspendLayout()
        CType(Me.numorderdatetime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numstartdatetime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbpostagetype.SuspendLayout()
        CType(Me.numpostagetypeendpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numorderpostagetype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numstartpostagetype, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbmatter.SuspendLayout()
        CType(Me.nummatterendpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nummatterprependmaxlength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numordermatter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numstartmatter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbamount.SuspendLayout()
        CType(Me.numamountprependmaxlength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numamountendpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numorderamount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numstartamount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numamountdecimalplaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbfieldseparation.SuspendLayout()
        Me.gbdexco.SuspendLayout()
        Me.gbcouriertracking.SuspendLayout()
        CType(Me.numCourierTrackingLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbappendsuffix.SuspendLayout()
        Me.gbexportcourierdetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(563, 648)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 23)
        Me.btncancel.TabIndex = 0
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'txtexportpath
        '
        Me.txtexportpath.Location = New System.Drawing.Point(97, 9)
        Me.txtexportpath.Name = "txtexportpath"
        Me.txtexportpath.Size = New System.Drawing.Size(507, 20)
        Me.txtexportpath.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Export Path"
        '
        'btnexportpath
        '
        Me.btnexportpath.Location = New System.Drawing.Point(612, 8)
        Me.btnexportpath.Name = "btnexportpath"
        Me.btnexportpath.Size = New System.Drawing.Size(25, 23)
        Me.btnexportpath.TabIndex = 3
        Me.btnexportpath.Text = "..."
        Me.btnexportpath.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Export Format"
        '
        'gbdatetime
        '
        Me.gbdatetime.Controls.Add(Me.lblend1)
        Me.gbdatetime.Controls.Add(Me.lbldatetimeendpos)
        Me.gbdatetime.Controls.Add(Me.lblstart1)
        Me.gbdatetime.Controls.Add(Me.lblorder1)
        Me.gbdatetime.Controls.Add(Me.numorderdatetime)
        Me.gbdatetime.Controls.Add(Me.numstartdatetime)
        Me.gbdatetime.Controls.Add(Me.txtdatetimeformat)
        Me.gbdatetime.Controls.Add(Me.Label3)
        Me.gbdatetime.Location = New System.Drawing.Point(13, 188)
        Me.gbdatetime.Name = "gbdatetime"
        Me.gbdatetime.Size = New System.Drawing.Size(625, 69)
        Me.gbdatetime.TabIndex = 5
        Me.gbdatetime.TabStop = False
        Me.gbdatetime.Text = "Date Time"
        '
        'lblend1
        '
        Me.lblend1.AutoSize = True
        Me.lblend1.Location = New System.Drawing.Point(545, 14)
        Me.lblend1.Name = "lblend1"
        Me.lblend1.Size = New System.Drawing.Size(66, 13)
        Me.lblend1.TabIndex = 26
        Me.lblend1.Text = "End Position"
        '
        'lbldatetimeendpos
        '
        Me.lbldatetimeendpos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbldatetimeendpos.Location = New System.Drawing.Point(545, 31)
        Me.lbldatetimeendpos.Name = "lbldatetimeendpos"
        Me.lbldatetimeendpos.Size = New System.Drawing.Size(32, 20)
        Me.lbldatetimeendpos.TabIndex = 19
        Me.lbldatetimeendpos.Text = "31"
        Me.lbldatetimeendpos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstart1
        '
        Me.lblstart1.AutoSize = True
        Me.lblstart1.Location = New System.Drawing.Point(476, 14)
        Me.lblstart1.Name = "lblstart1"
        Me.lblstart1.Size = New System.Drawing.Size(69, 13)
        Me.lblstart1.TabIndex = 18
        Me.lblstart1.Text = "Start Position"
        '
        'lblorder1
        '
        Me.lblorder1.AutoSize = True
        Me.lblorder1.Location = New System.Drawing.Point(427, 14)
        Me.lblorder1.Name = "lblorder1"
        Me.lblorder1.Size = New System.Drawing.Size(43, 13)
        Me.lblorder1.TabIndex = 17
        Me.lblorder1.Text = "Order #"
        '
        'numorderdatetime
        '
        Me.numorderdatetime.Location = New System.Drawing.Point(430, 31)
        Me.numorderdatetime.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numorderdatetime.Name = "numorderdatetime"
        Me.numorderdatetime.Size = New System.Drawing.Size(43, 20)
        Me.numorderdatetime.TabIndex = 16
        Me.numorderdatetime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numstartdatetime
        '
        Me.numstartdatetime.Location = New System.Drawing.Point(479, 31)
        Me.numstartdatetime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numstartdatetime.Name = "numstartdatetime"
        Me.numstartdatetime.Size = New System.Drawing.Size(43, 20)
        Me.numstartdatetime.TabIndex = 15
        Me.numstartdatetime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtdatetimeformat
        '
        Me.txtdatetimeformat.Location = New System.Drawing.Point(57, 28)
        Me.txtdatetimeformat.Name = "txtdatetimeformat"
        Me.txtdatetimeformat.Size = New System.Drawing.Size(159, 20)
        Me.txtdatetimeformat.TabIndex = 13
        Me.txtdatetimeformat.Text = "yyyy-MM-dd HH:mm:ss"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Format"
        '
        'chkincludepostagetype
        '
        Me.chkincludepostagetype.AutoSize = True
        Me.chkincludepostagetype.Checked = True
        Me.chkincludepostagetype.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkincludepostagetype.Location = New System.Drawing.Point(11, 19)
        Me.chkincludepostagetype.Name = "chkincludepostagetype"
        Me.chkincludepostagetype.Size = New System.Drawing.Size(105, 17)
        Me.chkincludepostagetype.TabIndex = 9
        Me.chkincludepostagetype.Text = "Include in Export"
        Me.chkincludepostagetype.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"New"})
        Me.ComboBox1.Location = New System.Drawing.Point(97, 63)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(244, 21)
        Me.ComboBox1.TabIndex = 14
        Me.ComboBox1.Text = "New"
        '
        'gbpostagetype
        '
        Me.gbpostagetype.Controls.Add(Me.txttypelocal)
        Me.gbpostagetype.Controls.Add(Me.Label13)
        Me.gbpostagetype.Controls.Add(Me.lblend2)
        Me.gbpostagetype.Controls.Add(Me.numpostagetypeendpos)
        Me.gbpostagetype.Controls.Add(Me.lblstart2)
        Me.gbpostagetype.Controls.Add(Me.lblorder2)
        Me.gbpostagetype.Controls.Add(Me.numorderpostagetype)
        Me.gbpostagetype.Controls.Add(Me.numstartpostagetype)
        Me.gbpostagetype.Controls.Add(Me.txttypedelivery)
        Me.gbpostagetype.Controls.Add(Me.txttypecourier)
        Me.gbpostagetype.Controls.Add(Me.txttypepostage)
        Me.gbpostagetype.Controls.Add(Me.lbldelivery)
        Me.gbpostagetype.Controls.Add(Me.lblcourier)
        Me.gbpostagetype.Controls.Add(Me.lblpostage)
        Me.gbpostagetype.Controls.Add(Me.chkincludepostagetype)
        Me.gbpostagetype.Location = New System.Drawing.Point(13, 260)
        Me.gbpostagetype.Name = "gbpostagetype"
        Me.gbpostagetype.Size = New System.Drawing.Size(625, 112)
        Me.gbpostagetype.TabIndex = 15
        Me.gbpostagetype.TabStop = False
        Me.gbpostagetype.Text = "Postage Type"
        '
        'txttypelocal
        '
        Me.txttypelocal.Location = New System.Drawing.Point(216, 82)
        Me.txttypelocal.Name = "txttypelocal"
        Me.txttypelocal.Size = New System.Drawing.Size(144, 20)
        Me.txttypelocal.TabIndex = 27
        Me.txttypelocal.Text = "L"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(158, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Local"
        '
        'lblend2
        '
        Me.lblend2.AutoSize = True
        Me.lblend2.Location = New System.Drawing.Point(545, 17)
        Me.lblend2.Name = "lblend2"
        Me.lblend2.Size = New System.Drawing.Size(66, 13)
        Me.lblend2.TabIndex = 25
        Me.lblend2.Text = "End Position"
        '
        'numpostagetypeendpos
        '
        Me.numpostagetypeendpos.Location = New System.Drawing.Point(548, 36)
        Me.numpostagetypeendpos.Name = "numpostagetypeendpos"
        Me.numpostagetypeendpos.Size = New System.Drawing.Size(43, 20)
        Me.numpostagetypeendpos.TabIndex = 24
        Me.numpostagetypeendpos.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'lblstart2
        '
        Me.lblstart2.AutoSize = True
        Me.lblstart2.Location = New System.Drawing.Point(476, 17)
        Me.lblstart2.Name = "lblstart2"
        Me.lblstart2.Size = New System.Drawing.Size(69, 13)
        Me.lblstart2.TabIndex = 23
        Me.lblstart2.Text = "Start Position"
        '
        'lblorder2
        '
        Me.lblorder2.AutoSize = True
        Me.lblorder2.Location = New System.Drawing.Point(427, 17)
        Me.lblorder2.Name = "lblorder2"
        Me.lblorder2.Size = New System.Drawing.Size(43, 13)
        Me.lblorder2.TabIndex = 22
        Me.lblorder2.Text = "Order #"
        '
        'numorderpostagetype
        '
        Me.numorderpostagetype.Location = New System.Drawing.Point(430, 36)
        Me.numorderpostagetype.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numorderpostagetype.Name = "numorderpostagetype"
        Me.numorderpostagetype.Size = New System.Drawing.Size(43, 20)
        Me.numorderpostagetype.TabIndex = 21
        Me.numorderpostagetype.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'numstartpostagetype
        '
        Me.numstartpostagetype.Location = New System.Drawing.Point(479, 36)
        Me.numstartpostagetype.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numstartpostagetype.Name = "numstartpostagetype"
        Me.numstartpostagetype.Size = New System.Drawing.Size(43, 20)
        Me.numstartpostagetype.TabIndex = 20
        Me.numstartpostagetype.Value = New Decimal(New Integer() {33, 0, 0, 0})
        '
        'txttypedelivery
        '
        Me.txttypedelivery.Location = New System.Drawing.Point(216, 59)
        Me.txttypedelivery.Name = "txttypedelivery"
        Me.txttypedelivery.Size = New System.Drawing.Size(144, 20)
        Me.txttypedelivery.TabIndex = 18
        Me.txttypedelivery.Text = "D"
        '
        'txttypecourier
        '
        Me.txttypecourier.Location = New System.Drawing.Point(216, 36)
        Me.txttypecourier.Name = "txttypecourier"
        Me.txttypecourier.Size = New System.Drawing.Size(144, 20)
        Me.txttypecourier.TabIndex = 17
        Me.txttypecourier.Text = "C"
        '
        'txttypepostage
        '
        Me.txttypepostage.Location = New System.Drawing.Point(216, 13)
        Me.txttypepostage.Name = "txttypepostage"
        Me.txttypepostage.Size = New System.Drawing.Size(144, 20)
        Me.txttypepostage.TabIndex = 16
        Me.txttypepostage.Text = "P"
        '
        'lbldelivery
        '
        Me.lbldelivery.AutoSize = True
        Me.lbldelivery.Location = New System.Drawing.Point(158, 61)
        Me.lbldelivery.Name = "lbldelivery"
        Me.lbldelivery.Size = New System.Drawing.Size(45, 13)
        Me.lbldelivery.TabIndex = 15
        Me.lbldelivery.Text = "Delivery"
        '
        'lblcourier
        '
        Me.lblcourier.AutoSize = True
        Me.lblcourier.Location = New System.Drawing.Point(158, 39)
        Me.lblcourier.Name = "lblcourier"
        Me.lblcourier.Size = New System.Drawing.Size(40, 13)
        Me.lblcourier.TabIndex = 14
        Me.lblcourier.Text = "Courier"
        '
        'lblpostage
        '
        Me.lblpostage.AutoSize = True
        Me.lblpostage.Location = New System.Drawing.Point(158, 16)
        Me.lblpostage.Name = "lblpostage"
        Me.lblpostage.Size = New System.Drawing.Size(46, 13)
        Me.lblpostage.TabIndex = 13
        Me.lblpostage.Text = "Postage"
        '
        'gbmatter
        '
        Me.gbmatter.Controls.Add(Me.rbmatterspaceprepend)
        Me.gbmatter.Controls.Add(Me.rbmatternoprepend)
        Me.gbmatter.Controls.Add(Me.lblend3)
        Me.gbmatter.Controls.Add(Me.nummatterendpos)
        Me.gbmatter.Controls.Add(Me.nummatterprependmaxlength)
        Me.gbmatter.Controls.Add(Me.Label19)
        Me.gbmatter.Controls.Add(Me.lblstart3)
        Me.gbmatter.Controls.Add(Me.lblorder3)
        Me.gbmatter.Controls.Add(Me.txtmattersuffix)
        Me.gbmatter.Controls.Add(Me.Label12)
        Me.gbmatter.Controls.Add(Me.numordermatter)
        Me.gbmatter.Controls.Add(Me.numstartmatter)
        Me.gbmatter.Controls.Add(Me.txtmatterprefix)
        Me.gbmatter.Controls.Add(Me.Label9)
        Me.gbmatter.Location = New System.Drawing.Point(13, 374)
        Me.gbmatter.Name = "gbmatter"
        Me.gbmatter.Size = New System.Drawing.Size(625, 82)
        Me.gbmatter.TabIndex = 16
        Me.gbmatter.TabStop = False
        Me.gbmatter.Text = "Matter"
        '
        'rbmatterspaceprepend
        '
        Me.rbmatterspaceprepend.AutoSize = True
        Me.rbmatterspaceprepend.Checked = True
        Me.rbmatterspaceprepend.Location = New System.Drawing.Point(189, 44)
        Me.rbmatterspaceprepend.Name = "rbmatterspaceprepend"
        Me.rbmatterspaceprepend.Size = New System.Drawing.Size(99, 17)
        Me.rbmatterspaceprepend.TabIndex = 37
        Me.rbmatterspaceprepend.TabStop = True
        Me.rbmatterspaceprepend.Text = "Space Prepend"
        Me.rbmatterspaceprepend.UseVisualStyleBackColor = True
        '
        'rbmatternoprepend
        '
        Me.rbmatternoprepend.AutoSize = True
        Me.rbmatternoprepend.Checked = True
        Me.rbmatternoprepend.Location = New System.Drawing.Point(189, 21)
        Me.rbmatternoprepend.Name = "rbmatternoprepend"
        Me.rbmatternoprepend.Size = New System.Drawing.Size(82, 17)
        Me.rbmatternoprepend.TabIndex = 36
        Me.rbmatternoprepend.TabStop = True
        Me.rbmatternoprepend.Text = "No Prepend"
        Me.rbmatternoprepend.UseVisualStyleBackColor = True
        '
        'lblend3
        '
        Me.lblend3.AutoSize = True
        Me.lblend3.Location = New System.Drawing.Point(545, 16)
        Me.lblend3.Name = "lblend3"
        Me.lblend3.Size = New System.Drawing.Size(66, 13)
        Me.lblend3.TabIndex = 33
        Me.lblend3.Text = "End Position"
        '
        'nummatterendpos
        '
        Me.nummatterendpos.Location = New System.Drawing.Point(548, 35)
        Me.nummatterendpos.Name = "nummatterendpos"
        Me.nummatterendpos.Size = New System.Drawing.Size(43, 20)
        Me.nummatterendpos.TabIndex = 32
        Me.nummatterendpos.Value = New Decimal(New Integer() {74, 0, 0, 0})
        '
        'nummatterprependmaxlength
        '
        Me.nummatterprependmaxlength.Location = New System.Drawing.Point(317, 41)
        Me.nummatterprependmaxlength.Name = "nummatterprependmaxlength"
        Me.nummatterprependmaxlength.Size = New System.Drawing.Size(49, 20)
        Me.nummatterprependmaxlength.TabIndex = 31
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(297, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Max Matter Length"
        '
        'lblstart3
        '
        Me.lblstart3.AutoSize = True
        Me.lblstart3.Location = New System.Drawing.Point(479, 16)
        Me.lblstart3.Name = "lblstart3"
        Me.lblstart3.Size = New System.Drawing.Size(69, 13)
        Me.lblstart3.TabIndex = 27
        Me.lblstart3.Text = "Start Position"
        '
        'lblorder3
        '
        Me.lblorder3.AutoSize = True
        Me.lblorder3.Location = New System.Drawing.Point(430, 16)
        Me.lblorder3.Name = "lblorder3"
        Me.lblorder3.Size = New System.Drawing.Size(43, 13)
        Me.lblorder3.TabIndex = 26
        Me.lblorder3.Text = "Order #"
        '
        'txtmattersuffix
        '
        Me.txtmattersuffix.Location = New System.Drawing.Point(59, 47)
        Me.txtmattersuffix.Name = "txtmattersuffix"
        Me.txtmattersuffix.Size = New System.Drawing.Size(80, 20)
        Me.txtmattersuffix.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Suffix"
        '
        'numordermatter
        '
        Me.numordermatter.Location = New System.Drawing.Point(433, 34)
        Me.numordermatter.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numordermatter.Name = "numordermatter"
        Me.numordermatter.Size = New System.Drawing.Size(43, 20)
        Me.numordermatter.TabIndex = 23
        Me.numordermatter.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'numstartmatter
        '
        Me.numstartmatter.Location = New System.Drawing.Point(482, 34)
        Me.numstartmatter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numstartmatter.Name = "numstartmatter"
        Me.numstartmatter.Size = New System.Drawing.Size(43, 20)
        Me.numstartmatter.TabIndex = 22
        Me.numstartmatter.Value = New Decimal(New Integer() {42, 0, 0, 0})
        '
        'txtmatterprefix
        '
        Me.txtmatterprefix.Location = New System.Drawing.Point(59, 21)
        Me.txtmatterprefix.Name = "txtmatterprefix"
        Me.txtmatterprefix.Size = New System.Drawing.Size(80, 20)
        Me.txtmatterprefix.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Prefix"
        '
        'gbamount
        '
        Me.gbamount.Controls.Add(Me.rbamount0prepend)
        Me.gbamount.Controls.Add(Me.numamountprependmaxlength)
        Me.gbamount.Controls.Add(Me.rbamountspaceprepend)
        Me.gbamount.Controls.Add(Me.Label24)
        Me.gbamount.Controls.Add(Me.rbamountnoprepend)
        Me.gbamount.Controls.Add(Me.lblend4)
        Me.gbamount.Controls.Add(Me.numamountendpos)
        Me.gbamount.Controls.Add(Me.lblstart4)
        Me.gbamount.Controls.Add(Me.lblorder4)
        Me.gbamount.Controls.Add(Me.numorderamount)
        Me.gbamount.Controls.Add(Me.numstartamount)
        Me.gbamount.Controls.Add(Me.Label4)
        Me.gbamount.Controls.Add(Me.numamountdecimalplaces)
        Me.gbamount.Controls.Add(Me.chkamountincludedollarsign)
        Me.gbamount.Location = New System.Drawing.Point(12, 458)
        Me.gbamount.Name = "gbamount"
        Me.gbamount.Size = New System.Drawing.Size(625, 86)
        Me.gbamount.TabIndex = 17
        Me.gbamount.TabStop = False
        Me.gbamount.Text = "Amount"
        '
        'rbamount0prepend
        '
        Me.rbamount0prepend.AutoSize = True
        Me.rbamount0prepend.Checked = True
        Me.rbamount0prepend.Location = New System.Drawing.Point(190, 57)
        Me.rbamount0prepend.Name = "rbamount0prepend"
        Me.rbamount0prepend.Size = New System.Drawing.Size(74, 17)
        Me.rbamount0prepend.TabIndex = 36
        Me.rbamount0prepend.TabStop = True
        Me.rbamount0prepend.Text = "0 Prepend"
        Me.rbamount0prepend.UseVisualStyleBackColor = True
        '
        'numamountprependmaxlength
        '
        Me.numamountprependmaxlength.Location = New System.Drawing.Point(322, 38)
        Me.numamountprependmaxlength.Name = "numamountprependmaxlength"
        Me.numamountprependmaxlength.Size = New System.Drawing.Size(49, 20)
        Me.numamountprependmaxlength.TabIndex = 37
        '
        'rbamountspaceprepend
        '
        Me.rbamountspaceprepend.AutoSize = True
        Me.rbamountspaceprepend.Checked = True
        Me.rbamountspaceprepend.Location = New System.Drawing.Point(190, 36)
        Me.rbamountspaceprepend.Name = "rbamountspaceprepend"
        Me.rbamountspaceprepend.Size = New System.Drawing.Size(99, 17)
        Me.rbamountspaceprepend.TabIndex = 35
        Me.rbamountspaceprepend.TabStop = True
        Me.rbamountspaceprepend.Text = "Space Prepend"
        Me.rbamountspaceprepend.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(299, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Max Amount Length"
        '
        'rbamountnoprepend
        '
        Me.rbamountnoprepend.AutoSize = True
        Me.rbamountnoprepend.Checked = True
        Me.rbamountnoprepend.Location = New System.Drawing.Point(190, 15)
        Me.rbamountnoprepend.Name = "rbamountnoprepend"
        Me.rbamountnoprepend.Size = New System.Drawing.Size(82, 17)
        Me.rbamountnoprepend.TabIndex = 34
        Me.rbamountnoprepend.TabStop = True
        Me.rbamountnoprepend.Text = "No Prepend"
        Me.rbamountnoprepend.UseVisualStyleBackColor = True
        '
        'lblend4
        '
        Me.lblend4.AutoSize = True
        Me.lblend4.Location = New System.Drawing.Point(546, 16)
        Me.lblend4.Name = "lblend4"
        Me.lblend4.Size = New System.Drawing.Size(66, 13)
        Me.lblend4.TabIndex = 35
        Me.lblend4.Text = "End Position"
        '
        'numamountendpos
        '
        Me.numamountendpos.Location = New System.Drawing.Point(549, 35)
        Me.numamountendpos.Name = "numamountendpos"
        Me.numamountendpos.Size = New System.Drawing.Size(43, 20)
        Me.numamountendpos.TabIndex = 34
        Me.numamountendpos.Value = New Decimal(New Integer() {81, 0, 0, 0})
        '
        'lblstart4
        '
        Me.lblstart4.AutoSize = True
        Me.lblstart4.Location = New System.Drawing.Point(480, 16)
        Me.lblstart4.Name = "lblstart4"
        Me.lblstart4.Size = New System.Drawing.Size(69, 13)
        Me.lblstart4.TabIndex = 27
        Me.lblstart4.Text = "Start Position"
        '
        'lblorder4
        '
        Me.lblorder4.AutoSize = True
        Me.lblorder4.Location = New System.Drawing.Point(431, 16)
        Me.lblorder4.Name = "lblorder4"
        Me.lblorder4.Size = New System.Drawing.Size(43, 13)
        Me.lblorder4.TabIndex = 26
        Me.lblorder4.Text = "Order #"
        '
        'numorderamount
        '
        Me.numorderamount.Location = New System.Drawing.Point(434, 34)
        Me.numorderamount.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numorderamount.Name = "numorderamount"
        Me.numorderamount.Size = New System.Drawing.Size(43, 20)
        Me.numorderamount.TabIndex = 25
        Me.numorderamount.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'numstartamount
        '
        Me.numstartamount.Location = New System.Drawing.Point(483, 34)
        Me.numstartamount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numstartamount.Name = "numstartamount"
        Me.numstartamount.Size = New System.Drawing.Size(43, 20)
        Me.numstartamount.TabIndex = 24
        Me.numstartamount.Value = New Decimal(New Integer() {76, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Decimal Places"
        '
        'numamountdecimalplaces
        '
        Me.numamountdecimalplaces.Location = New System.Drawing.Point(98, 44)
        Me.numamountdecimalplaces.Name = "numamountdecimalplaces"
        Me.numamountdecimalplaces.Size = New System.Drawing.Size(43, 20)
        Me.numamountdecimalplaces.TabIndex = 22
        Me.numamountdecimalplaces.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chkamountincludedollarsign
        '
        Me.chkamountincludedollarsign.AutoSize = True
        Me.chkamountincludedollarsign.Checked = True
        Me.chkamountincludedollarsign.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkamountincludedollarsign.Location = New System.Drawing.Point(16, 19)
        Me.chkamountincludedollarsign.Name = "chkamountincludedollarsign"
        Me.chkamountincludedollarsign.Size = New System.Drawing.Size(124, 17)
        Me.chkamountincludedollarsign.TabIndex = 10
        Me.chkamountincludedollarsign.Text = "Include Dollar Sign $"
        Me.chkamountincludedollarsign.UseVisualStyleBackColor = True
        '
        'rbfixedstartpostion
        '
        Me.rbfixedstartpostion.AutoSize = True
        Me.rbfixedstartpostion.Location = New System.Drawing.Point(281, 19)
        Me.rbfixedstartpostion.Name = "rbfixedstartpostion"
        Me.rbfixedstartpostion.Size = New System.Drawing.Size(86, 17)
        Me.rbfixedstartpostion.TabIndex = 19
        Me.rbfixedstartpostion.Text = "Fixed Length"
        Me.rbfixedstartpostion.UseVisualStyleBackColor = True
        '
        'gbfieldseparation
        '
        Me.gbfieldseparation.Controls.Add(Me.rbtabdelimited)
        Me.gbfieldseparation.Controls.Add(Me.rbfixedstartpostion)
        Me.gbfieldseparation.Controls.Add(Me.rbcommadelimited)
        Me.gbfieldseparation.Location = New System.Drawing.Point(13, 136)
        Me.gbfieldseparation.Name = "gbfieldseparation"
        Me.gbfieldseparation.Size = New System.Drawing.Size(625, 47)
        Me.gbfieldseparation.TabIndex = 22
        Me.gbfieldseparation.TabStop = False
        Me.gbfieldseparation.Text = "Field Separation"
        '
        'rbtabdelimited
        '
        Me.rbtabdelimited.AutoSize = True
        Me.rbtabdelimited.Location = New System.Drawing.Point(160, 19)
        Me.rbtabdelimited.Name = "rbtabdelimited"
        Me.rbtabdelimited.Size = New System.Drawing.Size(90, 17)
        Me.rbtabdelimited.TabIndex = 22
        Me.rbtabdelimited.Text = "Tab Delimited"
        Me.rbtabdelimited.UseVisualStyleBackColor = True
        '
        'rbcommadelimited
        '
        Me.rbcommadelimited.AutoSize = True
        Me.rbcommadelimited.Checked = True
        Me.rbcommadelimited.Location = New System.Drawing.Point(25, 19)
        Me.rbcommadelimited.Name = "rbcommadelimited"
        Me.rbcommadelimited.Size = New System.Drawing.Size(106, 17)
        Me.rbcommadelimited.TabIndex = 21
        Me.rbcommadelimited.TabStop = True
        Me.rbcommadelimited.Text = "Comma Delimited"
        Me.rbcommadelimited.UseVisualStyleBackColor = True
        '
        'txtexportfilename
        '
        Me.txtexportfilename.Location = New System.Drawing.Point(97, 36)
        Me.txtexportfilename.Name = "txtexportfilename"
        Me.txtexportfilename.Size = New System.Drawing.Size(244, 20)
        Me.txtexportfilename.TabIndex = 24
        Me.txtexportfilename.Text = "PT EXPORT.TXT"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 13)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Export Filename"
        '
        'chkfilenameprefixdatetimestamp
        '
        Me.chkfilenameprefixdatetimestamp.AutoSize = True
        Me.chkfilenameprefixdatetimestamp.Checked = True
        Me.chkfilenameprefixdatetimestamp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfilenameprefixdatetimestamp.Location = New System.Drawing.Point(347, 39)
        Me.chkfilenameprefixdatetimestamp.Name = "chkfilenameprefixdatetimestamp"
        Me.chkfilenameprefixdatetimestamp.Size = New System.Drawing.Size(157, 17)
        Me.chkfilenameprefixdatetimestamp.TabIndex = 25
        Me.chkfilenameprefixdatetimestamp.Text = "Prefix with Date/time Stamp"
        Me.chkfilenameprefixdatetimestamp.UseVisualStyleBackColor = True
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(482, 648)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(75, 23)
        Me.btnok.TabIndex = 26
        Me.btnok.Text = "Ok"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(358, 63)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(73, 23)
        Me.btndelete.TabIndex = 27
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'gbdexco
        '
        Me.gbdexco.Controls.Add(Me.Label7)
        Me.gbdexco.Controls.Add(Me.txtdexcouserid)
        Me.gbdexco.Controls.Add(Me.Label6)
        Me.gbdexco.Controls.Add(Me.txtdexcofullusername)
        Me.gbdexco.Controls.Add(Me.Label5)
        Me.gbdexco.Controls.Add(Me.txtdexcolawyer)
        Me.gbdexco.Location = New System.Drawing.Point(13, 90)
        Me.gbdexco.Name = "gbdexco"
        Me.gbdexco.Size = New System.Drawing.Size(624, 40)
        Me.gbdexco.TabIndex = 28
        Me.gbdexco.TabStop = False
        Me.gbdexco.Text = "Dexco"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(501, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "User ID"
        '
        'txtdexcouserid
        '
        Me.txtdexcouserid.Location = New System.Drawing.Point(548, 13)
        Me.txtdexcouserid.MaxLength = 8
        Me.txtdexcouserid.Name = "txtdexcouserid"
        Me.txtdexcouserid.Size = New System.Drawing.Size(64, 20)
        Me.txtdexcouserid.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(257, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Full User Name"
        '
        'txtdexcofullusername
        '
        Me.txtdexcofullusername.Location = New System.Drawing.Point(336, 13)
        Me.txtdexcofullusername.MaxLength = 32
        Me.txtdexcofullusername.Name = "txtdexcofullusername"
        Me.txtdexcofullusername.Size = New System.Drawing.Size(144, 20)
        Me.txtdexcofullusername.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Lawyer #"
        '
        'txtdexcolawyer
        '
        Me.txtdexcolawyer.Location = New System.Drawing.Point(92, 12)
        Me.txtdexcolawyer.MaxLength = 3
        Me.txtdexcolawyer.Name = "txtdexcolawyer"
        Me.txtdexcolawyer.Size = New System.Drawing.Size(144, 20)
        Me.txtdexcolawyer.TabIndex = 17
        '
        'gbcouriertracking
        '
        Me.gbcouriertracking.Controls.Add(Me.Label11)
        Me.gbcouriertracking.Controls.Add(Me.numCourierTrackingLength)
        Me.gbcouriertracking.Controls.Add(Me.Label10)
        Me.gbcouriertracking.Controls.Add(Me.Label8)
        Me.gbcouriertracking.Controls.Add(Me.chkAppendCourierTracking)
        Me.gbcouriertracking.Location = New System.Drawing.Point(12, 547)
        Me.gbcouriertracking.Name = "gbcouriertracking"
        Me.gbcouriertracking.Size = New System.Drawing.Size(625, 39)
        Me.gbcouriertracking.TabIndex = 29
        Me.gbcouriertracking.TabStop = False
        Me.gbcouriertracking.Text = "Courier Tracking Export"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(441, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Length (Left Justified)"
        '
        'numCourierTrackingLength
        '
        Me.numCourierTrackingLength.Location = New System.Drawing.Point(549, 12)
        Me.numCourierTrackingLength.Name = "numCourierTrackingLength"
        Me.numCourierTrackingLength.Size = New System.Drawing.Size(43, 20)
        Me.numCourierTrackingLength.TabIndex = 27
        Me.numCourierTrackingLength.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(262, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Eg. Purolator - Tracking # 123456"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(262, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Import as Transaction Description"
        '
        'chkAppendCourierTracking
        '
        Me.chkAppendCourierTracking.AutoSize = True
        Me.chkAppendCourierTracking.Location = New System.Drawing.Point(16, 17)
        Me.chkAppendCourierTracking.Name = "chkAppendCourierTracking"
        Me.chkAppendCourierTracking.Size = New System.Drawing.Size(236, 17)
        Me.chkAppendCourierTracking.TabIndex = 11
        Me.chkAppendCourierTracking.Text = "Append Courier Name and Tracking Number"
        Me.chkAppendCourierTracking.UseVisualStyleBackColor = True
        '
        'gbappendsuffix
        '
        Me.gbappendsuffix.Controls.Add(Me.txtsuffix)
        Me.gbappendsuffix.Controls.Add(Me.chkappendsuffix)
        Me.gbappendsuffix.Location = New System.Drawing.Point(13, 592)
        Me.gbappendsuffix.Name = "gbappendsuffix"
        Me.gbappendsuffix.Size = New System.Drawing.Size(624, 39)
        Me.gbappendsuffix.TabIndex = 30
        Me.gbappendsuffix.TabStop = False
        Me.gbappendsuffix.Text = "Export Line Suffix"
        '
        'txtsuffix
        '
        Me.txtsuffix.Location = New System.Drawing.Point(311, 13)
        Me.txtsuffix.Name = "txtsuffix"
        Me.txtsuffix.Size = New System.Drawing.Size(161, 20)
        Me.txtsuffix.TabIndex = 16
        '
        'chkappendsuffix
        '
        Me.chkappendsuffix.AutoSize = True
        Me.chkappendsuffix.Location = New System.Drawing.Point(59, 17)
        Me.chkappendsuffix.Name = "chkappendsuffix"
        Me.chkappendsuffix.Size = New System.Drawing.Size(246, 17)
        Me.chkappendsuffix.TabIndex = 11
        Me.chkappendsuffix.Text = "Append suffix to end of line (cr/lf will still follow)"
        Me.chkappendsuffix.UseVisualStyleBackColor = True
        '
        'gbexportcourierdetails
        '
        Me.gbexportcourierdetails.Controls.Add(Me.chkappendcourierdetails)
        Me.gbexportcourierdetails.Location = New System.Drawing.Point(12, 637)
        Me.gbexportcourierdetails.Name = "gbexportcourierdetails"
        Me.gbexportcourierdetails.Size = New System.Drawing.Size(445, 39)
        Me.gbexportcourierdetails.TabIndex = 31
        Me.gbexportcourierdetails.TabStop = False
        Me.gbexportcourierdetails.Text = "Export Courier Details"
        '
        'chkappendcourierdetails
        '
        Me.chkappendcourierdetails.AutoSize = True
        Me.chkappendcourierdetails.Location = New System.Drawing.Point(60, 17)
        Me.chkappendcourierdetails.Name = "chkappendcourierdetails"
        Me.chkappendcourierdetails.Size = New System.Drawing.Size(290, 17)
        Me.chkappendcourierdetails.TabIndex = 11
        Me.chkappendcourierdetails.Text = "Append Courier Details to end of line (cr/lf will still follow)"
        Me.chkappendcourierdetails.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(649, 681)
        Me.Controls.Add(Me.gbexportcourierdetails)
        Me.Controls.Add(Me.gbappendsuffix)
        Me.Controls.Add(Me.gbcouriertracking)
        Me.Controls.Add(Me.gbdexco)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.chkfilenameprefixdatetimestamp)
        Me.Controls.Add(Me.txtexportfilename)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.gbfieldseparation)
        Me.Controls.Add(Me.gbamount)
        Me.Controls.Add(Me.gbmatter)
        Me.Controls.Add(Me.gbpostagetype)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.gbdatetime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnexportpath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtexportpath)
        Me.Controls.Add(Me.btncancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.gbdatetime.ResumeLayout(False)
        Me.gbdatetime.PerformLayout()
        CType(Me.numorderdatetime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numstartdatetime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbpostagetype.ResumeLayout(False)
        Me.gbpostagetype.PerformLayout()
        CType(Me.numpostagetypeendpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numorderpostagetype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numstartpostagetype, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbmatter.ResumeLayout(False)
        Me.gbmatter.PerformLayout()
        CType(Me.nummatterendpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nummatterprependmaxlength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numordermatter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numstartmatter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbamount.ResumeLayout(False)
        Me.gbamount.PerformLayout()
        CType(Me.numamountprependmaxlength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numamountendpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numorderamount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numstartamount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numamountdecimalplaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbfieldseparation.ResumeLayout(False)
        Me.gbfieldseparation.PerformLayout()
        Me.gbdexco.ResumeLayout(False)
        Me.gbdexco.PerformLayout()
        Me.gbcouriertracking.ResumeLayout(False)
        Me.gbcouriertracking.PerformLayout()
        CType(Me.numCourierTrackingLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbappendsuffix.ResumeLayout(False)
        Me.gbappendsuffix.PerformLayout()
        Me.gbexportcourierdetails.ResumeLayout(False)
        Me.gbexportcourierdetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents txtexportpath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnexportpath As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbdatetime As System.Windows.Forms.GroupBox
    Friend WithEvents chkincludepostagetype As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents gbpostagetype As System.Windows.Forms.GroupBox
    Friend WithEvents numstartdatetime As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtdatetimeformat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttypedelivery As System.Windows.Forms.TextBox
    Friend WithEvents txttypecourier As System.Windows.Forms.TextBox
    Friend WithEvents txttypepostage As System.Windows.Forms.TextBox
    Friend WithEvents lbldelivery As System.Windows.Forms.Label
    Friend WithEvents lblcourier As System.Windows.Forms.Label
    Friend WithEvents lblpostage As System.Windows.Forms.Label
    Friend WithEvents gbmatter As System.Windows.Forms.GroupBox
    Friend WithEvents gbamount As System.Windows.Forms.GroupBox
    Friend WithEvents rbfixedstartpostion As System.Windows.Forms.RadioButton
    Friend WithEvents lblorder1 As System.Windows.Forms.Label
    Friend WithEvents numorderdatetime As System.Windows.Forms.NumericUpDown
    Friend WithEvents numorderpostagetype As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtmatterprefix As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblstart1 As System.Windows.Forms.Label
    Friend WithEvents numordermatter As System.Windows.Forms.NumericUpDown
    Friend WithEvents numstartmatter As System.Windows.Forms.NumericUpDown
    Friend WithEvents numorderamount As System.Windows.Forms.NumericUpDown
    Friend WithEvents numstartamount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numamountdecimalplaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkamountincludedollarsign As System.Windows.Forms.CheckBox
    Friend WithEvents lblorder2 As System.Windows.Forms.Label
    Friend WithEvents lblstart3 As System.Windows.Forms.Label
    Friend WithEvents lblorder3 As System.Windows.Forms.Label
    Friend WithEvents txtmattersuffix As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblstart4 As System.Windows.Forms.Label
    Friend WithEvents lblorder4 As System.Windows.Forms.Label
    Friend WithEvents gbfieldseparation As System.Windows.Forms.GroupBox
    Friend WithEvents rbcommadelimited As System.Windows.Forms.RadioButton
    Friend WithEvents nummatterprependmaxlength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rbtabdelimited As System.Windows.Forms.RadioButton
    Friend WithEvents txtexportfilename As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chkfilenameprefixdatetimestamp As System.Windows.Forms.CheckBox
    Friend WithEvents lblend2 As System.Windows.Forms.Label
    Friend WithEvents numpostagetypeendpos As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblstart2 As System.Windows.Forms.Label
    Friend WithEvents numstartpostagetype As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblend3 As System.Windows.Forms.Label
    Friend WithEvents nummatterendpos As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblend4 As System.Windows.Forms.Label
    Friend WithEvents numamountendpos As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbamountspaceprepend As System.Windows.Forms.RadioButton
    Friend WithEvents rbamountnoprepend As System.Windows.Forms.RadioButton
    Friend WithEvents numamountprependmaxlength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents rbmatterspaceprepend As System.Windows.Forms.RadioButton
    Friend WithEvents rbmatternoprepend As System.Windows.Forms.RadioButton
    Friend WithEvents rbamount0prepend As System.Windows.Forms.RadioButton
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents lblend1 As System.Windows.Forms.Label
    Friend WithEvents lbldatetimeendpos As System.Windows.Forms.Label
    Friend WithEvents gbdexco As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtdexcofullusername As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtdexcolawyer As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdexcouserid As System.Windows.Forms.TextBox
    Friend WithEvents gbcouriertracking As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkAppendCourierTracking As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numCourierTrackingLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents txttypelocal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents gbappendsuffix As System.Windows.Forms.GroupBox
    Friend WithEvents chkappendsuffix As System.Windows.Forms.CheckBox
    Friend WithEvents txtsuffix As System.Windows.Forms.TextBox
    Friend WithEvents gbexportcourierdetails As System.Windows.Forms.GroupBox
    Friend WithEvents chkappendcourierdetails As System.Windows.Forms.CheckBox
End Class
