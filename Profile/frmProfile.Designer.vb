<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProfile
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
        Me.dgvProfile = New System.Windows.Forms.DataGridView()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrade = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTf1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCopehole = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgvProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvProfile
        '
        Me.dgvProfile.AllowUserToDeleteRows = False
        Me.dgvProfile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colName, Me.colGrade, Me.colH, Me.colB, Me.colTw, Me.colTf1, Me.colCopehole})
        Me.dgvProfile.Location = New System.Drawing.Point(12, 12)
        Me.dgvProfile.Name = "dgvProfile"
        Me.dgvProfile.Size = New System.Drawing.Size(600, 260)
        Me.colId.HeaderText = "Id"
        Me.colId.Width = 50
        Me.colName.HeaderText = "Section"
        Me.colGrade.HeaderText = "Grade"
        Me.colGrade.Width = 70
        Me.colH.HeaderText = "h"
        Me.colH.Width = 55
        Me.colB.HeaderText = "b"
        Me.colB.Width = 55
        Me.colTw.HeaderText = "tw"
        Me.colTw.Width = 55
        Me.colTf1.HeaderText = "tf"
        Me.colTf1.Width = 55
        Me.colCopehole.HeaderText = "Cope hole"
        Me.colCopehole.Width = 70
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(12, 282)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(86, 28)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(107, 282)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(86, 28)
        Me.btnCancel.Text = "Cancel"
        '
        'frmProfile
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(624, 320)
        Me.Controls.Add(Me.dgvProfile)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sections"
        CType(Me.dgvProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvProfile As System.Windows.Forms.DataGridView
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrade As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTf1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCopehole As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
