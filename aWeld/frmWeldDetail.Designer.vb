<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeldDetail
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeldDetail))
        Me.grb1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblweldA_fuk = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.cboMatA = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChkWeldAsimpl = New System.Windows.Forms.CheckBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grb11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnAPP = New System.Windows.Forms.Button()
        Me.btnAFw = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grb10 = New System.Windows.Forms.GroupBox()
        Me.lbl102 = New System.Windows.Forms.Label()
        Me.lbl103 = New System.Windows.Forms.Label()
        Me.txt16 = New System.Windows.Forms.TextBox()
        Me.txt15 = New System.Windows.Forms.TextBox()
        Me.cboWeldA = New System.Windows.Forms.ComboBox()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.grb2 = New System.Windows.Forms.GroupBox()
        Me.chkWeldBSimpl = New System.Windows.Forms.CheckBox()
        Me.chk2 = New System.Windows.Forms.CheckBox()
        Me.grp21 = New System.Windows.Forms.GroupBox()
        Me.lblweldb_fuk = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboMatB = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt23 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt20 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grb30 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBPP = New System.Windows.Forms.Button()
        Me.btnBFw = New System.Windows.Forms.Button()
        Me.cboWeldB = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grb20 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt26 = New System.Windows.Forms.TextBox()
        Me.txt25 = New System.Windows.Forms.TextBox()
        Me.txt24 = New System.Windows.Forms.TextBox()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.ImageListWeld = New System.Windows.Forms.ImageList(Me.components)
        Me.grb1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grb11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grb10.SuspendLayout()
        Me.grb2.SuspendLayout()
        Me.grp21.SuspendLayout()
        Me.grb30.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grb20.SuspendLayout()
        Me.SuspendLayout()
        '
        'grb1
        '
        Me.grb1.Controls.Add(Me.GroupBox2)
        Me.grb1.Controls.Add(Me.ChkWeldAsimpl)
        Me.grb1.Controls.Add(Me.txt10)
        Me.grb1.Controls.Add(Me.Label8)
        Me.grb1.Controls.Add(Me.grb11)
        Me.grb1.Location = New System.Drawing.Point(11, 6)
        Me.grb1.Margin = New System.Windows.Forms.Padding(2)
        Me.grb1.Name = "grb1"
        Me.grb1.Padding = New System.Windows.Forms.Padding(2)
        Me.grb1.Size = New System.Drawing.Size(202, 497)
        Me.grb1.TabIndex = 21
        Me.grb1.TabStop = False
        Me.grb1.Text = "Weld A:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblweldA_fuk)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt11)
        Me.GroupBox2.Controls.Add(Me.txt12)
        Me.GroupBox2.Controls.Add(Me.cboMatA)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txt13)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 174)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Plate: (mm, MPa)"
        '
        'lblweldA_fuk
        '
        Me.lblweldA_fuk.AutoSize = True
        Me.lblweldA_fuk.Location = New System.Drawing.Point(9, 64)
        Me.lblweldA_fuk.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblweldA_fuk.Name = "lblweldA_fuk"
        Me.lblweldA_fuk.Size = New System.Drawing.Size(35, 15)
        Me.lblweldA_fuk.TabIndex = 174
        Me.lblweldA_fuk.Text = "Sig ="
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "Material:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 121)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sig ="
        '
        'txt11
        '
        Me.txt11.Location = New System.Drawing.Point(55, 90)
        Me.txt11.Margin = New System.Windows.Forms.Padding(2)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(46, 21)
        Me.txt11.TabIndex = 11
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(55, 115)
        Me.txt12.Margin = New System.Windows.Forms.Padding(2)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(69, 21)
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
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "t ="
        '
        'txt13
        '
        Me.txt13.Location = New System.Drawing.Point(55, 145)
        Me.txt13.Margin = New System.Windows.Forms.Padding(2)
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(69, 21)
        Me.txt13.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 148)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Tau ="
        '
        'ChkWeldAsimpl
        '
        Me.ChkWeldAsimpl.AutoSize = True
        Me.ChkWeldAsimpl.Location = New System.Drawing.Point(17, 473)
        Me.ChkWeldAsimpl.Name = "ChkWeldAsimpl"
        Me.ChkWeldAsimpl.Size = New System.Drawing.Size(126, 19)
        Me.ChkWeldAsimpl.TabIndex = 22
        Me.ChkWeldAsimpl.Text = "Simplified Method"
        Me.ChkWeldAsimpl.UseVisualStyleBackColor = True
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(44, 23)
        Me.txt10.Margin = New System.Windows.Forms.Padding(2)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(143, 21)
        Me.txt10.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 26)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 15)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Id ="
        '
        'grb11
        '
        Me.grb11.Controls.Add(Me.GroupBox1)
        Me.grb11.Controls.Add(Me.Label10)
        Me.grb11.Controls.Add(Me.grb10)
        Me.grb11.Controls.Add(Me.cboWeldA)
        Me.grb11.Controls.Add(Me.txt14)
        Me.grb11.Controls.Add(Me.lbl14)
        Me.grb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb11.Location = New System.Drawing.Point(6, 231)
        Me.grb11.Margin = New System.Windows.Forms.Padding(2)
        Me.grb11.Name = "grb11"
        Me.grb11.Padding = New System.Windows.Forms.Padding(2)
        Me.grb11.Size = New System.Drawing.Size(192, 237)
        Me.grb11.TabIndex = 19
        Me.grb11.TabStop = False
        Me.grb11.Text = "Weld (mm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.btnAPP)
        Me.GroupBox1.Controls.Add(Me.btnAFw)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 155)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 74)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Recommended weld (x t)"
        '
        'btnAPP
        '
        Me.btnAPP.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAPP.Location = New System.Drawing.Point(12, 47)
        Me.btnAPP.Name = "btnAPP"
        Me.btnAPP.Size = New System.Drawing.Size(153, 23)
        Me.btnAPP.TabIndex = 5
        Me.btnAPP.Text = "Partial Penetration"
        Me.btnAPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAPP.UseVisualStyleBackColor = False
        '
        'btnAFw
        '
        Me.btnAFw.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAFw.Location = New System.Drawing.Point(12, 20)
        Me.btnAFw.Name = "btnAFw"
        Me.btnAFw.Size = New System.Drawing.Size(114, 23)
        Me.btnAFw.TabIndex = 4
        Me.btnAFw.Text = "Fillet           h"
        Me.btnAFw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAFw.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 24)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 15)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Type:"
        '
        'grb10
        '
        Me.grb10.Controls.Add(Me.lbl102)
        Me.grb10.Controls.Add(Me.lbl103)
        Me.grb10.Controls.Add(Me.txt16)
        Me.grb10.Controls.Add(Me.txt15)
        Me.grb10.Location = New System.Drawing.Point(11, 73)
        Me.grb10.Margin = New System.Windows.Forms.Padding(2)
        Me.grb10.Name = "grb10"
        Me.grb10.Padding = New System.Windows.Forms.Padding(2)
        Me.grb10.Size = New System.Drawing.Size(138, 77)
        Me.grb10.TabIndex = 22
        Me.grb10.TabStop = False
        Me.grb10.Text = "Part Pen"
        '
        'lbl102
        '
        Me.lbl102.AutoSize = True
        Me.lbl102.Location = New System.Drawing.Point(13, 21)
        Me.lbl102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl102.Name = "lbl102"
        Me.lbl102.Size = New System.Drawing.Size(23, 15)
        Me.lbl102.TabIndex = 18
        Me.lbl102.Text = "s ="
        '
        'lbl103
        '
        Me.lbl103.AutoSize = True
        Me.lbl103.Location = New System.Drawing.Point(13, 51)
        Me.lbl103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl103.Name = "lbl103"
        Me.lbl103.Size = New System.Drawing.Size(23, 15)
        Me.lbl103.TabIndex = 20
        Me.lbl103.Text = "z ="
        '
        'txt16
        '
        Me.txt16.Location = New System.Drawing.Point(68, 48)
        Me.txt16.Margin = New System.Windows.Forms.Padding(2)
        Me.txt16.Name = "txt16"
        Me.txt16.Size = New System.Drawing.Size(44, 21)
        Me.txt16.TabIndex = 21
        '
        'txt15
        '
        Me.txt15.Location = New System.Drawing.Point(68, 18)
        Me.txt15.Margin = New System.Windows.Forms.Padding(2)
        Me.txt15.Name = "txt15"
        Me.txt15.Size = New System.Drawing.Size(44, 21)
        Me.txt15.TabIndex = 19
        '
        'cboWeldA
        '
        Me.cboWeldA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWeldA.FormattingEnabled = True
        Me.cboWeldA.Items.AddRange(New Object() {"Fillet", "Fillet+Fillet", "Fillet+PartPen"})
        Me.cboWeldA.Location = New System.Drawing.Point(54, 21)
        Me.cboWeldA.Margin = New System.Windows.Forms.Padding(2)
        Me.cboWeldA.Name = "cboWeldA"
        Me.cboWeldA.Size = New System.Drawing.Size(128, 23)
        Me.cboWeldA.TabIndex = 19
        '
        'txt14
        '
        Me.txt14.Location = New System.Drawing.Point(91, 50)
        Me.txt14.Margin = New System.Windows.Forms.Padding(2)
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(44, 21)
        Me.txt14.TabIndex = 13
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Location = New System.Drawing.Point(11, 51)
        Me.lbl14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(24, 15)
        Me.lbl14.TabIndex = 12
        Me.lbl14.Text = "a ="
        '
        'grb2
        '
        Me.grb2.Controls.Add(Me.chkWeldBSimpl)
        Me.grb2.Controls.Add(Me.grp21)
        Me.grb2.Controls.Add(Me.txt20)
        Me.grb2.Controls.Add(Me.Label9)
        Me.grb2.Controls.Add(Me.grb30)
        Me.grb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb2.Location = New System.Drawing.Point(217, 6)
        Me.grb2.Margin = New System.Windows.Forms.Padding(2)
        Me.grb2.Name = "grb2"
        Me.grb2.Padding = New System.Windows.Forms.Padding(2)
        Me.grb2.Size = New System.Drawing.Size(202, 497)
        Me.grb2.TabIndex = 20
        Me.grb2.TabStop = False
        Me.grb2.Text = "Weld B:"
        '
        'chkWeldBSimpl
        '
        Me.chkWeldBSimpl.AutoSize = True
        Me.chkWeldBSimpl.Location = New System.Drawing.Point(5, 473)
        Me.chkWeldBSimpl.Name = "chkWeldBSimpl"
        Me.chkWeldBSimpl.Size = New System.Drawing.Size(84, 19)
        Me.chkWeldBSimpl.TabIndex = 28
        Me.chkWeldBSimpl.Text = "Simplified "
        Me.chkWeldBSimpl.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Location = New System.Drawing.Point(312, 479)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(73, 19)
        Me.chk2.TabIndex = 26
        Me.chk2.Text = "Inactive  "
        Me.chk2.UseVisualStyleBackColor = True
        '
        'grp21
        '
        Me.grp21.Controls.Add(Me.lblweldb_fuk)
        Me.grp21.Controls.Add(Me.Label5)
        Me.grp21.Controls.Add(Me.cboMatB)
        Me.grp21.Controls.Add(Me.Label6)
        Me.grp21.Controls.Add(Me.txt21)
        Me.grp21.Controls.Add(Me.txt22)
        Me.grp21.Controls.Add(Me.Label15)
        Me.grp21.Controls.Add(Me.txt23)
        Me.grp21.Controls.Add(Me.Label16)
        Me.grp21.Location = New System.Drawing.Point(5, 52)
        Me.grp21.Name = "grp21"
        Me.grp21.Size = New System.Drawing.Size(191, 174)
        Me.grp21.TabIndex = 27
        Me.grp21.TabStop = False
        Me.grp21.Text = "Plate: (mm, MPa)"
        '
        'lblweldb_fuk
        '
        Me.lblweldb_fuk.AutoSize = True
        Me.lblweldb_fuk.Location = New System.Drawing.Point(13, 64)
        Me.lblweldb_fuk.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblweldb_fuk.Name = "lblweldb_fuk"
        Me.lblweldb_fuk.Size = New System.Drawing.Size(35, 15)
        Me.lblweldb_fuk.TabIndex = 175
        Me.lblweldb_fuk.Text = "Sig ="
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Material:"
        '
        'cboMatB
        '
        Me.cboMatB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMatB.FormattingEnabled = True
        Me.cboMatB.Location = New System.Drawing.Point(67, 27)
        Me.cboMatB.Name = "cboMatB"
        Me.cboMatB.Size = New System.Drawing.Size(115, 23)
        Me.cboMatB.TabIndex = 172
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 118)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Sig ="
        '
        'txt21
        '
        Me.txt21.Location = New System.Drawing.Point(52, 90)
        Me.txt21.Margin = New System.Windows.Forms.Padding(2)
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(46, 21)
        Me.txt21.TabIndex = 11
        '
        'txt22
        '
        Me.txt22.Location = New System.Drawing.Point(52, 115)
        Me.txt22.Margin = New System.Windows.Forms.Padding(2)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(69, 21)
        Me.txt22.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 93)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 15)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "t ="
        '
        'txt23
        '
        Me.txt23.Location = New System.Drawing.Point(52, 144)
        Me.txt23.Margin = New System.Windows.Forms.Padding(2)
        Me.txt23.Name = "txt23"
        Me.txt23.Size = New System.Drawing.Size(69, 21)
        Me.txt23.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 147)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 15)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Tau ="
        '
        'txt20
        '
        Me.txt20.Location = New System.Drawing.Point(48, 26)
        Me.txt20.Margin = New System.Windows.Forms.Padding(2)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(139, 21)
        Me.txt20.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 29)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 15)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Id ="
        '
        'grb30
        '
        Me.grb30.Controls.Add(Me.GroupBox3)
        Me.grb30.Controls.Add(Me.cboWeldB)
        Me.grb30.Controls.Add(Me.Label11)
        Me.grb30.Controls.Add(Me.grb20)
        Me.grb30.Controls.Add(Me.txt24)
        Me.grb30.Controls.Add(Me.lbl24)
        Me.grb30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb30.Location = New System.Drawing.Point(4, 231)
        Me.grb30.Margin = New System.Windows.Forms.Padding(2)
        Me.grb30.Name = "grb30"
        Me.grb30.Padding = New System.Windows.Forms.Padding(2)
        Me.grb30.Size = New System.Drawing.Size(192, 237)
        Me.grb30.TabIndex = 21
        Me.grb30.TabStop = False
        Me.grb30.Text = "Weld (mm)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnBPP)
        Me.GroupBox3.Controls.Add(Me.btnBFw)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 155)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(178, 74)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Recommended weld"
        '
        'btnBPP
        '
        Me.btnBPP.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBPP.Location = New System.Drawing.Point(12, 49)
        Me.btnBPP.Name = "btnBPP"
        Me.btnBPP.Size = New System.Drawing.Size(153, 23)
        Me.btnBPP.TabIndex = 6
        Me.btnBPP.Text = "Partial Penetration"
        Me.btnBPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBPP.UseVisualStyleBackColor = False
        '
        'btnBFw
        '
        Me.btnBFw.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBFw.Location = New System.Drawing.Point(11, 20)
        Me.btnBFw.Name = "btnBFw"
        Me.btnBFw.Size = New System.Drawing.Size(114, 23)
        Me.btnBFw.TabIndex = 5
        Me.btnBFw.Text = "Fillet           h"
        Me.btnBFw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBFw.UseVisualStyleBackColor = False
        '
        'cboWeldB
        '
        Me.cboWeldB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWeldB.FormattingEnabled = True
        Me.cboWeldB.Items.AddRange(New Object() {"Fillet", "Fillet+Fillet", "Fillet+PartPen"})
        Me.cboWeldB.Location = New System.Drawing.Point(53, 22)
        Me.cboWeldB.Margin = New System.Windows.Forms.Padding(2)
        Me.cboWeldB.Name = "cboWeldB"
        Me.cboWeldB.Size = New System.Drawing.Size(128, 23)
        Me.cboWeldB.TabIndex = 26
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 24)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 15)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Type:"
        '
        'grb20
        '
        Me.grb20.Controls.Add(Me.Label12)
        Me.grb20.Controls.Add(Me.Label13)
        Me.grb20.Controls.Add(Me.txt26)
        Me.grb20.Controls.Add(Me.txt25)
        Me.grb20.Location = New System.Drawing.Point(16, 73)
        Me.grb20.Margin = New System.Windows.Forms.Padding(2)
        Me.grb20.Name = "grb20"
        Me.grb20.Padding = New System.Windows.Forms.Padding(2)
        Me.grb20.Size = New System.Drawing.Size(138, 77)
        Me.grb20.TabIndex = 22
        Me.grb20.TabStop = False
        Me.grb20.Text = "Part Pen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 23)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 15)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "s ="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 48)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 15)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "z ="
        '
        'txt26
        '
        Me.txt26.Location = New System.Drawing.Point(73, 45)
        Me.txt26.Margin = New System.Windows.Forms.Padding(2)
        Me.txt26.Name = "txt26"
        Me.txt26.Size = New System.Drawing.Size(44, 21)
        Me.txt26.TabIndex = 21
        '
        'txt25
        '
        Me.txt25.Location = New System.Drawing.Point(73, 18)
        Me.txt25.Margin = New System.Windows.Forms.Padding(2)
        Me.txt25.Name = "txt25"
        Me.txt25.Size = New System.Drawing.Size(44, 21)
        Me.txt25.TabIndex = 19
        '
        'txt24
        '
        Me.txt24.Location = New System.Drawing.Point(53, 51)
        Me.txt24.Margin = New System.Windows.Forms.Padding(2)
        Me.txt24.Name = "txt24"
        Me.txt24.Size = New System.Drawing.Size(44, 21)
        Me.txt24.TabIndex = 13
        '
        'lbl24
        '
        Me.lbl24.AutoSize = True
        Me.lbl24.Location = New System.Drawing.Point(13, 53)
        Me.lbl24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(24, 15)
        Me.lbl24.TabIndex = 12
        Me.lbl24.Text = "a ="
        '
        'ImageListWeld
        '
        Me.ImageListWeld.ImageStream = CType(resources.GetObject("ImageListWeld.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListWeld.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListWeld.Images.SetKeyName(0, "Fillet+Fillet_16.png")
        Me.ImageListWeld.Images.SetKeyName(1, "Fillet_16.png")
        Me.ImageListWeld.Images.SetKeyName(2, "PartPen+PartPen_16.png")
        Me.ImageListWeld.Images.SetKeyName(3, "PartPen_16.png")
        Me.ImageListWeld.Images.SetKeyName(4, "PartPen+Fillet_16.png")
        '
        'frmWeldDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(425, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.grb1)
        Me.Controls.Add(Me.grb2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmWeldDetail"
        Me.Text = "frmWeld_I"
        Me.grb1.ResumeLayout(False)
        Me.grb1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grb11.ResumeLayout(False)
        Me.grb11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.grb10.ResumeLayout(False)
        Me.grb10.PerformLayout()
        Me.grb2.ResumeLayout(False)
        Me.grb2.PerformLayout()
        Me.grp21.ResumeLayout(False)
        Me.grp21.PerformLayout()
        Me.grb30.ResumeLayout(False)
        Me.grb30.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.grb20.ResumeLayout(False)
        Me.grb20.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grb1 As GroupBox
    Friend WithEvents txt11 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt13 As TextBox
    Friend WithEvents txt12 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents grb2 As GroupBox
    Friend WithEvents grb11 As GroupBox
    Friend WithEvents grb10 As GroupBox
    Friend WithEvents lbl102 As Label
    Friend WithEvents lbl103 As Label
    Friend WithEvents txt16 As TextBox
    Friend WithEvents txt15 As TextBox
    Friend WithEvents cboWeldA As ComboBox
    Friend WithEvents txt14 As TextBox
    Friend WithEvents lbl14 As Label
    Friend WithEvents cboMatA As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ChkWeldAsimpl As CheckBox
    Friend WithEvents txt20 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txt10 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents grp21 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cboMatB As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt21 As TextBox
    Friend WithEvents txt22 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txt23 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents grb30 As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents grb20 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txt26 As TextBox
    Friend WithEvents txt25 As TextBox
    Friend WithEvents txt24 As TextBox
    Friend WithEvents lbl24 As Label
    Friend WithEvents ImageListWeld As ImageList
    Friend WithEvents lblweldA_fuk As Label
    Friend WithEvents lblweldb_fuk As Label
    Friend WithEvents cboWeldB As ComboBox
    Friend WithEvents chk2 As CheckBox
    Friend WithEvents chkWeldBSimpl As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnAPP As Button
    Friend WithEvents btnAFw As Button
    Friend WithEvents btnBPP As Button
    Friend WithEvents btnBFw As Button
End Class
