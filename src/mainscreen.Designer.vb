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
        'mainscreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(784, 461)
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
End Class
