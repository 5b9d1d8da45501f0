<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainscreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainscreen))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnutools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnusettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucouriers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucourieremailserver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuusers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnurateexceptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuregisterdevice = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuhelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lvscandata = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.btnedit = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnutools, Me.mnuhelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnutools
        '
        Me.mnutools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusettings, Me.mnucouriers, Me.mnucourieremailserver, Me.mnuusers, Me.mnurateexceptions, Me.mnuregisterdevice})
        Me.mnutools.Name = "mnutools"
        Me.mnutools.Text = "Tools"
        '
        'mnusettings
        '
        Me.mnusettings.Name = "mnusettings"
        Me.mnusettings.Text = "Settings"
        '
        'mnucouriers
        '
        Me.mnucouriers.Name = "mnucouriers"
        Me.mnucouriers.Text = "Couriers"
        '
        'mnucourieremailserver
        '
        Me.mnucourieremailserver.Name = "mnucourieremailserver"
        Me.mnucourieremailserver.Text = "Courier E-mail Server"
        '
        'mnuusers
        '
        Me.mnuusers.Name = "mnuusers"
        Me.mnuusers.Text = "Users"
        '
        'mnurateexceptions
        '
        Me.mnurateexceptions.Name = "mnurateexceptions"
        Me.mnurateexceptions.Text = "Rate Exceptions"
        '
        'mnuregisterdevice
        '
        Me.mnuregisterdevice.Name = "mnuregisterdevice"
        Me.mnuregisterdevice.Text = "Register Device"
        '
        'mnuhelp
        '
        Me.mnuhelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuabout})
        Me.mnuhelp.Name = "mnuhelp"
        Me.mnuhelp.Text = "Help"
        '
        'mnuabout
        '
        Me.mnuabout.Name = "mnuabout"
        Me.mnuabout.Text = "About"
        '
        'lvscandata
        '
        Me.lvscandata.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvscandata.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvscandata.FullRowSelect = True
        Me.lvscandata.HideSelection = False
        Me.lvscandata.Location = New System.Drawing.Point(12, 36)
        Me.lvscandata.MultiSelect = False
        Me.lvscandata.Name = "lvscandata"
        Me.lvscandata.Size = New System.Drawing.Size(760, 380)
        Me.lvscandata.TabIndex = 1
        Me.lvscandata.UseCompatibleStateImageBehavior = False
        Me.lvscandata.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date / Time"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 40
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Matter"
        Me.ColumnHeader3.Width = 110
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Amount"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Courier"
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tracking Number"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "User ID"
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Details"
        Me.ColumnHeader8.Width = 120
        '
        'btnadd
        '
        Me.btnadd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnadd.Location = New System.Drawing.Point(12, 426)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(75, 23)
        Me.btnadd.TabIndex = 2
        Me.btnadd.Text = "Add"
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'btnedit
        '
        Me.btnedit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnedit.Location = New System.Drawing.Point(93, 426)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(75, 23)
        Me.btnedit.TabIndex = 3
        Me.btnedit.Text = "Edit"
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'mainscreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.lvscandata)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "mainscreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelvaDex"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnutools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucouriers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucourieremailserver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuusers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnurateexceptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuregisterdevice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvscandata As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
End Class
