<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeld = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeldDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeldFatigue = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeldJoint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeldSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTerrain = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlWeld = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProject, Me.mnuWeld, Me.mnuInfo})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'mnuProject
        '
        Me.mnuProject.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGeneral, Me.mnuLicense, Me.mnuExit})
        Me.mnuProject.Name = "mnuProject"
        Me.mnuProject.Text = "Project"
        Me.mnuGeneral.Name = "mnuGeneral"
        Me.mnuGeneral.Text = "General..."
        Me.mnuLicense.Name = "mnuLicense"
        Me.mnuLicense.Text = "License..."
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "Exit"
        '
        'mnuWeld
        '
        Me.mnuWeld.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWeldDetail, Me.mnuWeldFatigue, Me.mnuWeldJoint, Me.mnuWeldSetting})
        Me.mnuWeld.Name = "mnuWeld"
        Me.mnuWeld.Text = "Weld"
        Me.mnuWeldDetail.Name = "mnuWeldDetail"
        Me.mnuWeldDetail.Text = "Weld detail"
        Me.mnuWeldFatigue.Name = "mnuWeldFatigue"
        Me.mnuWeldFatigue.Text = "Weld fatigue"
        Me.mnuWeldJoint.Name = "mnuWeldJoint"
        Me.mnuWeldJoint.Text = "Weld joint"
        Me.mnuWeldSetting.Name = "mnuWeldSetting"
        Me.mnuWeldSetting.Text = "Weld setting..."
        '
        'mnuInfo
        '
        Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTerrain})
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Text = "Info"
        Me.mnuTerrain.Name = "mnuTerrain"
        Me.mnuTerrain.Text = "Terrain"
        '
        'pnlWeld
        '
        Me.pnlWeld.AutoSize = True
        Me.pnlWeld.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlWeld.Location = New System.Drawing.Point(0, 26)
        Me.pnlWeld.Name = "pnlWeld"
        Me.pnlWeld.Size = New System.Drawing.Size(430, 519)
        '
        'frmMain
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(900, 620)
        Me.Controls.Add(Me.pnlWeld)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWeld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWeldDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWeldFatigue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWeldJoint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWeldSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTerrain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlWeld As System.Windows.Forms.Panel
End Class
