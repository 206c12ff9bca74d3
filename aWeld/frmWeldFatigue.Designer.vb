<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeldFatigue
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
        Me.grb1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nudT = New System.Windows.Forms.NumericUpDown()
        Me.lbl_fuk = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.cboMatA = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ChkWeldAsimpl = New System.Windows.Forms.CheckBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grb11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnAPP = New System.Windows.Forms.Button()
        Me.lbl_r = New System.Windows.Forms.Label()
        Me.lbl102 = New System.Windows.Forms.Label()
        Me.lbl103 = New System.Windows.Forms.Label()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.grb1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grb11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grb1
        '
        Me.grb1.Controls.Add(Me.GroupBox2)
        Me.grb1.Controls.Add(Me.ChkWeldAsimpl)
        Me.grb1.Controls.Add(Me.txt10)
        Me.grb1.Controls.Add(Me.Label8)
        Me.grb1.Controls.Add(Me.grb11)
        Me.grb1.Location = New System.Drawing.Point(11, 11)
        Me.grb1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grb1.Name = "grb1"
        Me.grb1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grb1.Size = New System.Drawing.Size(202, 405)
        Me.grb1.TabIndex = 22
        Me.grb1.TabStop = False
        Me.grb1.Text = "Weld A:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudT)
        Me.GroupBox2.Controls.Add(Me.lbl_fuk)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt12)
        Me.GroupBox2.Controls.Add(Me.cboMatA)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 147)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Plate: (mm, MPa)"
        '
        'nudT
        '
        Me.nudT.Location = New System.Drawing.Point(55, 89)
        Me.nudT.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudT.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudT.Name = "nudT"
        Me.nudT.Size = New System.Drawing.Size(48, 20)
        Me.nudT.TabIndex = 175
        Me.nudT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudT.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'lbl_fuk
        '
        Me.lbl_fuk.AutoSize = True
        Me.lbl_fuk.Location = New System.Drawing.Point(9, 64)
        Me.lbl_fuk.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_fuk.Name = "lbl_fuk"
        Me.lbl_fuk.Size = New System.Drawing.Size(31, 13)
        Me.lbl_fuk.TabIndex = 174
        Me.lbl_fuk.Text = "Sig ="
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "Material:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 121)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sig ="
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(55, 115)
        Me.txt12.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(69, 20)
        Me.txt12.TabIndex = 4
        '
        'cboMatA
        '
        Me.cboMatA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMatA.FormattingEnabled = True
        Me.cboMatA.Location = New System.Drawing.Point(71, 27)
        Me.cboMatA.Name = "cboMatA"
        Me.cboMatA.Size = New System.Drawing.Size(115, 23)
        Me.cboMatA.TabIndex = 172
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 91)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "t ="
        '
        'ChkWeldAsimpl
        '
        Me.ChkWeldAsimpl.AutoSize = True
        Me.ChkWeldAsimpl.Location = New System.Drawing.Point(14, 376)
        Me.ChkWeldAsimpl.Name = "ChkWeldAsimpl"
        Me.ChkWeldAsimpl.Size = New System.Drawing.Size(109, 17)
        Me.ChkWeldAsimpl.TabIndex = 22
        Me.ChkWeldAsimpl.Text = "Simplified Method"
        Me.ChkWeldAsimpl.UseVisualStyleBackColor = True
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(44, 23)
        Me.txt10.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(143, 20)
        Me.txt10.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 26)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Id ="
        '
        'grb11
        '
        Me.grb11.Controls.Add(Me.GroupBox1)
        Me.grb11.Controls.Add(Me.lbl_r)
        Me.grb11.Controls.Add(Me.lbl102)
        Me.grb11.Controls.Add(Me.lbl103)
        Me.grb11.Controls.Add(Me.txt13)
        Me.grb11.Controls.Add(Me.txt14)
        Me.grb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb11.Location = New System.Drawing.Point(4, 204)
        Me.grb11.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grb11.Name = "grb11"
        Me.grb11.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grb11.Size = New System.Drawing.Size(192, 167)
        Me.grb11.TabIndex = 19
        Me.grb11.TabStop = False
        Me.grb11.Text = "Partial penetration weld (mm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.btnAPP)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 103)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 53)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Recommended weld (x t)"
        '
        'btnAPP
        '
        Me.btnAPP.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAPP.Location = New System.Drawing.Point(12, 20)
        Me.btnAPP.Name = "btnAPP"
        Me.btnAPP.Size = New System.Drawing.Size(153, 23)
        Me.btnAPP.TabIndex = 5
        Me.btnAPP.Text = "Partial Penetration"
        Me.btnAPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAPP.UseVisualStyleBackColor = False
        '
        'lbl_r
        '
        Me.lbl_r.AutoSize = True
        Me.lbl_r.Location = New System.Drawing.Point(18, 74)
        Me.lbl_r.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_r.Name = "lbl_r"
        Me.lbl_r.Size = New System.Drawing.Size(21, 15)
        Me.lbl_r.TabIndex = 22
        Me.lbl_r.Text = "r ="
        '
        'lbl102
        '
        Me.lbl102.AutoSize = True
        Me.lbl102.Location = New System.Drawing.Point(17, 21)
        Me.lbl102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl102.Name = "lbl102"
        Me.lbl102.Size = New System.Drawing.Size(23, 15)
        Me.lbl102.TabIndex = 18
        Me.lbl102.Text = "s ="
        '
        'lbl103
        '
        Me.lbl103.AutoSize = True
        Me.lbl103.Location = New System.Drawing.Point(16, 46)
        Me.lbl103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl103.Name = "lbl103"
        Me.lbl103.Size = New System.Drawing.Size(23, 15)
        Me.lbl103.TabIndex = 20
        Me.lbl103.Text = "z ="
        '
        'txt13
        '
        Me.txt13.Location = New System.Drawing.Point(72, 18)
        Me.txt13.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(44, 21)
        Me.txt13.TabIndex = 19
        '
        'txt14
        '
        Me.txt14.Location = New System.Drawing.Point(72, 43)
        Me.txt14.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(44, 21)
        Me.txt14.TabIndex = 21
        '
        'frmWeldFatigue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(224, 428)
        Me.Controls.Add(Me.grb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWeldFatigue"
        Me.Text = "frmDetailFatigue"
        Me.grb1.ResumeLayout(false)
        Me.grb1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        CType(Me.nudT,System.ComponentModel.ISupportInitialize).EndInit
        Me.grb11.ResumeLayout(false)
        Me.grb11.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents grb1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_fuk As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents cboMatA As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ChkWeldAsimpl As System.Windows.Forms.CheckBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents grb11 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl102 As System.Windows.Forms.Label
    Friend WithEvents lbl103 As System.Windows.Forms.Label
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_r As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAPP As System.Windows.Forms.Button
    Friend WithEvents nudT As NumericUpDown
End Class
