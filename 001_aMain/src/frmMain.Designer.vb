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
        Me.mnuWeldSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTerrain = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.mnuWeld.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWeldSetting})
        Me.mnuWeld.Name = "mnuWeld"
        Me.mnuWeld.Text = "Weld"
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
        'frmMain
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(820, 545)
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
    Friend WithEvents mnuWeldSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTerrain As System.Windows.Forms.ToolStripMenuItem
End Class
