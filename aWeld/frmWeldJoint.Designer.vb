<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeldJoint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeldJoint))
        Me.btnSection = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboWeld2 = New System.Windows.Forms.ComboBox()
        Me.grb1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblt1 = New System.Windows.Forms.Label()
        Me.grb10 = New System.Windows.Forms.GroupBox()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboWeld1 = New System.Windows.Forms.ComboBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.chkEndWeld = New System.Windows.Forms.CheckBox()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.cboProfile = New System.Windows.Forms.ComboBox()
        Me.ImageWeld1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txt0 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grb2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblt2 = New System.Windows.Forms.Label()
        Me.grb20 = New System.Windows.Forms.GroupBox()
        Me.lbl102 = New System.Windows.Forms.Label()
        Me.lbl103 = New System.Windows.Forms.Label()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.txt20 = New System.Windows.Forms.TextBox()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lblweld_fuk = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCope1 = New System.Windows.Forms.Label()
        Me.txtCope = New System.Windows.Forms.TextBox()
        Me.lblCope2 = New System.Windows.Forms.Label()
        Me.chkCope = New System.Windows.Forms.CheckBox()
        Me.ChkWeldsimpl = New System.Windows.Forms.CheckBox()
        Me.grbCopehole = New System.Windows.Forms.GroupBox()
        Me.GroupBox5.SuspendLayout()
        Me.grb1.SuspendLayout()
        Me.grb10.SuspendLayout()
        Me.grb2.SuspendLayout()
        Me.grb20.SuspendLayout()
        Me.grbCopehole.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSection
        '
        Me.btnSection.Image = CType(resources.GetObject("btnSection.Image"), System.Drawing.Image)
        Me.btnSection.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSection.Location = New System.Drawing.Point(312, 35)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(88, 29)
        Me.btnSection.TabIndex = 30
        Me.btnSection.Text = "      Section"
        Me.btnSection.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt3)
        Me.GroupBox5.Controls.Add(Me.lbl5)
        Me.GroupBox5.Controls.Add(Me.txt5)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txt1)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.lbl4)
        Me.GroupBox5.Controls.Add(Me.txt4)
        Me.GroupBox5.Controls.Add(Me.txt2)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 355)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(403, 104)
        Me.GroupBox5.TabIndex = 29
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Loading (kN, kNm)"
        '
        'txt3
        '
        Me.txt3.Location = New System.Drawing.Point(56, 73)
        Me.txt3.Margin = New System.Windows.Forms.Padding(2)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(69, 21)
        Me.txt3.TabIndex = 17
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Location = New System.Drawing.Point(161, 76)
        Me.lbl5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(29, 15)
        Me.lbl5.TabIndex = 16
        Me.lbl5.Text = "Vy ="
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(204, 73)
        Me.txt5.Margin = New System.Windows.Forms.Padding(2)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(69, 21)
        Me.txt5.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 76)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 15)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Vz ="
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(56, 18)
        Me.txt1.Margin = New System.Windows.Forms.Padding(2)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(69, 21)
        Me.txt1.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 23)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 15)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "N ="
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Location = New System.Drawing.Point(159, 48)
        Me.lbl4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(31, 15)
        Me.lbl4.TabIndex = 5
        Me.lbl4.Text = "Mz ="
        '
        'txt4
        '
        Me.txt4.Location = New System.Drawing.Point(204, 45)
        Me.txt4.Margin = New System.Windows.Forms.Padding(2)
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(69, 21)
        Me.txt4.TabIndex = 6
        '
        'txt2
        '
        Me.txt2.Location = New System.Drawing.Point(56, 45)
        Me.txt2.Margin = New System.Windows.Forms.Padding(2)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(69, 21)
        Me.txt2.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 48)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "My ="
        '
        'cboWeld2
        '
        Me.cboWeld2.FormattingEnabled = True
        Me.cboWeld2.Items.AddRange(New Object() {"Fillet", "Fillet+Fillet", "Fillet+PartPen"})
        Me.cboWeld2.Location = New System.Drawing.Point(60, 25)
        Me.cboWeld2.Margin = New System.Windows.Forms.Padding(2)
        Me.cboWeld2.Name = "cboWeld2"
        Me.cboWeld2.Size = New System.Drawing.Size(118, 23)
        Me.cboWeld2.TabIndex = 25
        '
        'grb1
        '
        Me.grb1.Controls.Add(Me.Label10)
        Me.grb1.Controls.Add(Me.lblt1)
        Me.grb1.Controls.Add(Me.grb10)
        Me.grb1.Controls.Add(Me.cboWeld1)
        Me.grb1.Controls.Add(Me.txt10)
        Me.grb1.Controls.Add(Me.chkEndWeld)
        Me.grb1.Controls.Add(Me.lbl10)
        Me.grb1.Location = New System.Drawing.Point(11, 141)
        Me.grb1.Margin = New System.Windows.Forms.Padding(2)
        Me.grb1.Name = "grb1"
        Me.grb1.Padding = New System.Windows.Forms.Padding(2)
        Me.grb1.Size = New System.Drawing.Size(207, 210)
        Me.grb1.TabIndex = 26
        Me.grb1.TabStop = False
        Me.grb1.Text = "Weld 1 (mm)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 29)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 15)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Type:"
        '
        'lblt1
        '
        Me.lblt1.AutoSize = True
        Me.lblt1.Location = New System.Drawing.Point(10, 165)
        Me.lblt1.Name = "lblt1"
        Me.lblt1.Size = New System.Drawing.Size(45, 15)
        Me.lblt1.TabIndex = 23
        Me.lblt1.Text = "Label4"
        '
        'grb10
        '
        Me.grb10.Controls.Add(Me.txt11)
        Me.grb10.Controls.Add(Me.Label7)
        Me.grb10.Controls.Add(Me.txt12)
        Me.grb10.Controls.Add(Me.Label8)
        Me.grb10.Location = New System.Drawing.Point(8, 81)
        Me.grb10.Name = "grb10"
        Me.grb10.Size = New System.Drawing.Size(141, 75)
        Me.grb10.TabIndex = 22
        Me.grb10.TabStop = False
        Me.grb10.Text = "Part Pen"
        '
        'txt11
        '
        Me.txt11.Location = New System.Drawing.Point(64, 22)
        Me.txt11.Margin = New System.Windows.Forms.Padding(2)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(44, 21)
        Me.txt11.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 52)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "z ="
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(64, 47)
        Me.txt12.Margin = New System.Windows.Forms.Padding(2)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(44, 21)
        Me.txt12.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "s ="
        '
        'cboWeld1
        '
        Me.cboWeld1.FormattingEnabled = True
        Me.cboWeld1.Items.AddRange(New Object() {"Fillet", "Fillet+Fillet", "Fillet+PartPen"})
        Me.cboWeld1.Location = New System.Drawing.Point(56, 25)
        Me.cboWeld1.Margin = New System.Windows.Forms.Padding(2)
        Me.cboWeld1.Name = "cboWeld1"
        Me.cboWeld1.Size = New System.Drawing.Size(118, 23)
        Me.cboWeld1.TabIndex = 19
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(71, 57)
        Me.txt10.Margin = New System.Windows.Forms.Padding(2)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(44, 21)
        Me.txt10.TabIndex = 13
        '
        'chkEndWeld
        '
        Me.chkEndWeld.AutoSize = True
        Me.chkEndWeld.Location = New System.Drawing.Point(13, 183)
        Me.chkEndWeld.Name = "chkEndWeld"
        Me.chkEndWeld.Size = New System.Drawing.Size(130, 19)
        Me.chkEndWeld.TabIndex = 182
        Me.chkEndWeld.Text = "Consider end weld"
        Me.chkEndWeld.UseVisualStyleBackColor = True
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Location = New System.Drawing.Point(13, 57)
        Me.lbl10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(24, 15)
        Me.lbl10.TabIndex = 12
        Me.lbl10.Text = "a ="
        '
        'cboProfile
        '
        Me.cboProfile.FormattingEnabled = True
        Me.cboProfile.Location = New System.Drawing.Point(80, 41)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.Size = New System.Drawing.Size(215, 23)
        Me.cboProfile.TabIndex = 31
        '
        'ImageWeld1
        '
        Me.ImageWeld1.ImageStream = CType(resources.GetObject("ImageWeld1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageWeld1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageWeld1.Images.SetKeyName(0, "Fillet+Fillet_16.png")
        Me.ImageWeld1.Images.SetKeyName(1, "Fillet_16Left.png")
        Me.ImageWeld1.Images.SetKeyName(2, "PartPen+PartPen_16.png")
        Me.ImageWeld1.Images.SetKeyName(3, "PartPen_16.png")
        '
        'txt0
        '
        Me.txt0.Location = New System.Drawing.Point(80, 14)
        Me.txt0.Margin = New System.Windows.Forms.Padding(2)
        Me.txt0.Name = "txt0"
        Me.txt0.Size = New System.Drawing.Size(215, 21)
        Me.txt0.TabIndex = 177
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 15)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Id ="
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 179
        Me.Label3.Text = "Section:"
        '
        'grb2
        '
        Me.grb2.Controls.Add(Me.Label4)
        Me.grb2.Controls.Add(Me.lblt2)
        Me.grb2.Controls.Add(Me.grb20)
        Me.grb2.Controls.Add(Me.txt20)
        Me.grb2.Controls.Add(Me.cboWeld2)
        Me.grb2.Controls.Add(Me.lbl20)
        Me.grb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb2.Location = New System.Drawing.Point(222, 141)
        Me.grb2.Margin = New System.Windows.Forms.Padding(2)
        Me.grb2.Name = "grb2"
        Me.grb2.Padding = New System.Windows.Forms.Padding(2)
        Me.grb2.Size = New System.Drawing.Size(192, 210)
        Me.grb2.TabIndex = 180
        Me.grb2.TabStop = False
        Me.grb2.Text = "Weld 2 (mm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 29)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 15)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Type:"
        '
        'lblt2
        '
        Me.lblt2.AutoSize = True
        Me.lblt2.Location = New System.Drawing.Point(11, 164)
        Me.lblt2.Name = "lblt2"
        Me.lblt2.Size = New System.Drawing.Size(45, 15)
        Me.lblt2.TabIndex = 182
        Me.lblt2.Text = "Label4"
        '
        'grb20
        '
        Me.grb20.Controls.Add(Me.lbl102)
        Me.grb20.Controls.Add(Me.lbl103)
        Me.grb20.Controls.Add(Me.txt22)
        Me.grb20.Controls.Add(Me.txt21)
        Me.grb20.Location = New System.Drawing.Point(11, 79)
        Me.grb20.Margin = New System.Windows.Forms.Padding(2)
        Me.grb20.Name = "grb20"
        Me.grb20.Padding = New System.Windows.Forms.Padding(2)
        Me.grb20.Size = New System.Drawing.Size(138, 77)
        Me.grb20.TabIndex = 22
        Me.grb20.TabStop = False
        Me.grb20.Text = "Part Pen"
        '
        'lbl102
        '
        Me.lbl102.AutoSize = True
        Me.lbl102.Location = New System.Drawing.Point(14, 54)
        Me.lbl102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl102.Name = "lbl102"
        Me.lbl102.Size = New System.Drawing.Size(23, 15)
        Me.lbl102.TabIndex = 18
        Me.lbl102.Text = "z ="
        '
        'lbl103
        '
        Me.lbl103.AutoSize = True
        Me.lbl103.Location = New System.Drawing.Point(14, 26)
        Me.lbl103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl103.Name = "lbl103"
        Me.lbl103.Size = New System.Drawing.Size(23, 15)
        Me.lbl103.TabIndex = 20
        Me.lbl103.Text = "s ="
        '
        'txt22
        '
        Me.txt22.Location = New System.Drawing.Point(66, 50)
        Me.txt22.Margin = New System.Windows.Forms.Padding(2)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(44, 21)
        Me.txt22.TabIndex = 21
        '
        'txt21
        '
        Me.txt21.Location = New System.Drawing.Point(66, 23)
        Me.txt21.Margin = New System.Windows.Forms.Padding(2)
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(44, 21)
        Me.txt21.TabIndex = 19
        '
        'txt20
        '
        Me.txt20.Location = New System.Drawing.Point(77, 53)
        Me.txt20.Margin = New System.Windows.Forms.Padding(2)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(44, 21)
        Me.txt20.TabIndex = 13
        '
        'lbl20
        '
        Me.lbl20.AutoSize = True
        Me.lbl20.Location = New System.Drawing.Point(23, 56)
        Me.lbl20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(24, 15)
        Me.lbl20.TabIndex = 12
        Me.lbl20.Text = "a ="
        '
        'lblweld_fuk
        '
        Me.lblweld_fuk.AutoSize = True
        Me.lblweld_fuk.Location = New System.Drawing.Point(80, 70)
        Me.lblweld_fuk.Name = "lblweld_fuk"
        Me.lblweld_fuk.Size = New System.Drawing.Size(45, 15)
        Me.lblweld_fuk.TabIndex = 181
        Me.lblweld_fuk.Text = "Label6"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 15)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Material:"
        '
        'lblCope1
        '
        Me.lblCope1.AutoSize = True
        Me.lblCope1.Location = New System.Drawing.Point(95, 21)
        Me.lblCope1.Name = "lblCope1"
        Me.lblCope1.Size = New System.Drawing.Size(21, 15)
        Me.lblCope1.TabIndex = 184
        Me.lblCope1.Text = "r ="
        '
        'txtCope
        '
        Me.txtCope.Location = New System.Drawing.Point(121, 18)
        Me.txtCope.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCope.Name = "txtCope"
        Me.txtCope.Size = New System.Drawing.Size(44, 21)
        Me.txtCope.TabIndex = 185
        '
        'lblCope2
        '
        Me.lblCope2.AutoSize = True
        Me.lblCope2.Location = New System.Drawing.Point(170, 21)
        Me.lblCope2.Name = "lblCope2"
        Me.lblCope2.Size = New System.Drawing.Size(29, 15)
        Me.lblCope2.TabIndex = 186
        Me.lblCope2.Text = "mm"
        '
        'chkCope
        '
        Me.chkCope.AutoSize = True
        Me.chkCope.Location = New System.Drawing.Point(9, 20)
        Me.chkCope.Name = "chkCope"
        Me.chkCope.Size = New System.Drawing.Size(80, 19)
        Me.chkCope.TabIndex = 188
        Me.chkCope.Text = "Copehole"
        Me.chkCope.UseVisualStyleBackColor = True
        '
        'ChkWeldsimpl
        '
        Me.ChkWeldsimpl.AutoSize = True
        Me.ChkWeldsimpl.Location = New System.Drawing.Point(20, 464)
        Me.ChkWeldsimpl.Name = "ChkWeldsimpl"
        Me.ChkWeldsimpl.Size = New System.Drawing.Size(124, 19)
        Me.ChkWeldsimpl.TabIndex = 189
        Me.ChkWeldsimpl.Text = "Simplified Method"
        Me.ChkWeldsimpl.UseVisualStyleBackColor = True
        '
        'grbCopehole
        '
        Me.grbCopehole.Controls.Add(Me.chkCope)
        Me.grbCopehole.Controls.Add(Me.lblCope1)
        Me.grbCopehole.Controls.Add(Me.lblCope2)
        Me.grbCopehole.Controls.Add(Me.txtCope)
        Me.grbCopehole.Location = New System.Drawing.Point(11, 88)
        Me.grbCopehole.Name = "grbCopehole"
        Me.grbCopehole.Size = New System.Drawing.Size(217, 48)
        Me.grbCopehole.TabIndex = 190
        Me.grbCopehole.TabStop = False
        Me.grbCopehole.Text = "Web Copehole"
        '
        'frmWeldJoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(425, 495)
        Me.Controls.Add(Me.grbCopehole)
        Me.Controls.Add(Me.ChkWeldsimpl)
        Me.Controls.Add(Me.lblweld_fuk)
        Me.Controls.Add(Me.grb2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboProfile)
        Me.Controls.Add(Me.btnSection)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.grb1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWeldJoint"
        Me.Text = "frmJoint"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grb1.ResumeLayout(False)
        Me.grb1.PerformLayout()
        Me.grb10.ResumeLayout(False)
        Me.grb10.PerformLayout()
        Me.grb2.ResumeLayout(False)
        Me.grb2.PerformLayout()
        Me.grb20.ResumeLayout(False)
        Me.grb20.PerformLayout()
        Me.grbCopehole.ResumeLayout(False)
        Me.grbCopehole.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSection As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboWeld2 As System.Windows.Forms.ComboBox
    Friend WithEvents grb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboWeld1 As System.Windows.Forms.ComboBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents cboProfile As System.Windows.Forms.ComboBox
    Friend WithEvents ImageWeld1 As System.Windows.Forms.ImageList
    Friend WithEvents txt0 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents grb20 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl102 As System.Windows.Forms.Label
    Friend WithEvents lbl103 As System.Windows.Forms.Label
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents txt20 As System.Windows.Forms.TextBox
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lblweld_fuk As System.Windows.Forms.Label
    Friend WithEvents grb10 As System.Windows.Forms.GroupBox
    Friend WithEvents lblt1 As System.Windows.Forms.Label
    Friend WithEvents lblt2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkEndWeld As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCope1 As System.Windows.Forms.Label
    Friend WithEvents txtCope As System.Windows.Forms.TextBox
    Friend WithEvents lblCope2 As System.Windows.Forms.Label
    Friend WithEvents chkCope As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWeldsimpl As System.Windows.Forms.CheckBox
    Friend WithEvents grbCopehole As System.Windows.Forms.GroupBox
End Class
