Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms
Imports Globals
Imports Globals.GlobalVariables

Public Class frmWeldJoint
    ''' <summary>
    ''' Stays True from the start of the constructor until writeInput has filled the controls.
    ''' Setting Checked in writeInput raises the CheckedChanged handlers, and the flag makes them
    ''' return at once. Without it they would write the same stored values back and run the joint
    ''' check again during construction.
    ''' </summary>
    Dim Initializing As Boolean

    ''' <summary>
    ''' The order here matters. The weld profile is picked first. Control visibility is set from its
    ''' Id. The check then runs on the stored joint data. Finally writeInput copies that data into
    ''' the controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Initializing = True
        InitializeComponent()


        ' Always starts from the first steel profile, so ProfListSteel must hold at least one
        ' entry or Item(0) throws. The same list later fills cboProfile, so index 0 of the combo
        ' is this profile.
        GlobalProfile.ProfWeld = GlobalProfile.ProfListSteel.Item(0)
        ' Sections whose respCopehole flag is not set hide the whole cope-hole group. The stored
        ' weldJoint.respCopehole is left as it is.
        If GlobalProfile.ProfWeld.respCopehole = True Then
            grbCopehole.Visible = True
        Else
            grbCopehole.Visible = False
        End If

        ' The first matching Case wins. The listed Ids show the end-weld box. Any other Id from
        ' 100 to 320 hides it. An Id outside 100–320 leaves its designer visibility unchanged. For
        ' example, Id 150 hides the box and Id 104 shows it.
        Select Case GlobalProfile.ProfWeld.Id
            Case 101 To 105, 131, 132, 161, 162, 201, 202, 210, 220, 221, 301
                chkEndWeld.Visible = True
            Case 100 To 320
                chkEndWeld.Visible = False
        End Select

        ' Weld 2 is shown by default and hidden only for the listed Ids. For example, Id 162 falls
        ' in 160 To 165 and hides the group.
        grb2.Visible = True
        Select Case GlobalProfile.ProfWeld.Id
            Case 150 To 153, 160 To 165, 310
                grb2.Visible = False
            Case 301, 302, 303
                grb2.Visible = False
            Case Else

        End Select

        ' The Mz and Vy boxes are hidden for the listed Ids and shown for the rest of 101–320. For
        ' Id 100, or any Id above 320, their visibility is left unchanged. txt1_KeyDown and
        ' txt3_KeyDown test txt4.Visible to pick the next box, so this choice also sets the
        ' keyboard path through the loads.
        Select Case GlobalProfile.ProfWeld.Id
            Case 131, 132, 161, 162, 210, 301, 302
                lbl4.Visible = False
                txt4.Visible = False
                lbl5.Visible = False
                txt5.Visible = False
            Case 101 To 320
                lbl4.Visible = True
                txt4.Visible = True
                lbl5.Visible = True
                txt5.Visible = True
            Case Else

        End Select


        ' Runs the check before the controls are filled, so it uses the values already held in
        ' GlobalWeld and GlobalProfile, not anything typed on this form.
        UpdateCalcWeld()

        writeInput()

        Initializing = False

    End Sub

    Private Sub frmWeldJoint_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The shared entry point after any stored input changes. calcWeldJoint recalculates from the
    ''' global weld and profile data. Then every open form is repainted so any view that draws those
    ''' results picks up the new numbers. Every handler that writes a global value ends by calling
    ''' this.
    ''' </summary>
    Public Sub UpdateCalcWeld()

        calcWeldJoint()

        ' Refresh invalidates and redraws each form at once. This is not limited to this form, so
        ' other windows that show the joint are updated too.
        For Each frm As Form In Application.OpenForms

            frm.Refresh()

        Next

    End Sub

    ''' <summary>
    ''' Copies the global state into the controls: section list, material strength, option boxes,
    ''' both welds and the five load values. It only reads the globals. The one exception is the
    ''' CheckedChanged handlers that the Checked assignments raise, which return early only while
    ''' Initializing is set.
    ''' </summary>
    Public Sub writeInput()

        'update combobox material
        Dim inam As Integer

        ' Each item is the NameMat of the profile at the same index in ProfListSteel.
        ' cboProfile_SelectionChangeCommitted relies on that, turning SelectedIndex straight back
        ' into a list index. Clearing first keeps repeated calls from adding duplicates.
        With Me.cboProfile
            .Items.Clear()
            For inam = 0 To GlobalProfile.ProfListSteel.Count - 1
                .Items.Add(GlobalProfile.ProfListSteel(inam).NameMat)
            Next
            ' Picks the item by its text. If two profiles share a NameMat, the first match in the
            ' list is the one selected.
            .SelectedItem = GlobalProfile.ProfWeld.NameMat
        End With

        ' The "#0" format prints a whole number, so a fuk of 490.6 shows as 491.
        lblweld_fuk.Text = "fuk = " & Format(GlobalProfile.ProfWeld.fuk, "#0")

        If GlobalWeld.weldJoint.respEndweld Then
            chkEndWeld.Checked = True

        Else
            chkEndWeld.Checked = False

        End If

        ' The radius box and its labels are shown only when the cope hole is on. The box is filled
        ' with no decimals here, while txtcope_Validated writes one decimal.
        If GlobalWeld.weldJoint.respCopehole Then
            chkCope.Checked = True
            lblCope1.Visible = True
            lblCope2.Visible = True
            txtCope.Visible = True
            txtCope.Text = Format(GlobalWeld.weldJoint.Copehole, "#0")
        Else
            chkCope.Checked = False
            lblCope1.Visible = False
            lblCope2.Visible = False
            txtCope.Visible = False
        End If



        Dim it() As String
        Dim i As Integer

        ' Builds one weld-type name per image, so the names and the owner-drawn icons share the
        ' same index. GlobalWeld.Weldtypes_Joint must hold at least as many entries as ImageWeld1
        ' has images, or the loop goes past its end.
        ReDim it(ImageWeld1.Images.Count - 1)
        For i = 0 To ImageWeld1.Images.Count - 1
            it(i) = GlobalWeld.Weldtypes_Joint(i)
        Next


        'flange weld
        With Me.cboWeld1
            ' DropDownList stops free typing, so SelectedIndex is always one of the bound items.
            ' OwnerDrawFixed hands all painting to cboWeld1_DrawItem.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .DrawMode = DrawMode.OwnerDrawFixed
            .MaxDropDownItems = ImageWeld1.Images.Count
            ' Makes each row 10 % taller than the icon. For a 16-pixel image this is 17.6, which
            ' the assignment turns into an Integer height of 18.
            .ItemHeight = 1.1 * ImageWeld1.ImageSize.Height
            ' Clearing DataSource before setting the member names drops any binding from an
            ' earlier call, so the new BindingSource over the array is bound from scratch.
            .DataSource = Nothing
            .DisplayMember = "Key"
            .ValueMember = "Key"
            .DataSource = New BindingSource(it, Nothing)

            ' The stored type is used directly as the list position. It must lie between 0 and the
            ' item count minus 1, or the ComboBox rejects it with an exception.
            .SelectedIndex = GlobalWeld.weldJ1.type
            ' Types 0 and 1 show only the throat size a. Types 2 and 3 show only the s and z
            ' group. Type 4 shows both.
            Select Case GlobalWeld.weldJ1.type
                Case 0, 1
                    grb10.Visible = False
                    lbl10.Visible = True
                    txt10.Visible = True
                Case 2, 3
                    grb10.Visible = True
                    lbl10.Visible = False
                    txt10.Visible = False
                Case 4
                    grb10.Visible = True
                    lbl10.Visible = True
                    txt10.Visible = True
            End Select
        End With

        txt0.Text = GlobalWeld.weldJoint.id
        txt10.Text = Format(GlobalWeld.weldJ1.aFW, "#0.0")
        txt11.Text = Format(GlobalWeld.weldJ1.s, "#0.0")
        txt12.Text = Format(GlobalWeld.weldJ1.z, "#0.0")

        ' Weld 1 is compared with the flange thickness tf1 and weld 2 with the web thickness tw.
        ' cboProfile_SelectionChangeCommitted rewrites both labels when the section changes.
        lblt1.Text = "Ref thickness: " & Format(GlobalProfile.ProfWeld.tf1, "#0.0") & " mm"

        With Me.cboWeld2
            .DropDownStyle = ComboBoxStyle.DropDownList
            .DrawMode = DrawMode.OwnerDrawFixed
            .MaxDropDownItems = ImageWeld1.Images.Count
            .ItemHeight = 1.1 * ImageWeld1.ImageSize.Height
            .DataSource = Nothing
            .DisplayMember = "Key"
            .ValueMember = "Key"
            ' Binds the same array as weld 1, so both combos list the same types in the same order
            ' and share ImageWeld1 for their icons.
            .DataSource = New BindingSource(it, Nothing)

            .SelectedIndex = GlobalWeld.weldJ2.type
            Select Case GlobalWeld.weldJ2.type
                Case 0, 1
                    grb20.Visible = False
                    lbl20.Visible = True
                    txt20.Visible = True
                Case 2, 3
                    grb20.Visible = True
                    lbl20.Visible = False
                    txt20.Visible = False
                Case 4
                    grb20.Visible = True
                    lbl20.Visible = True
                    txt20.Visible = True
            End Select

        End With

        txt20.Text = Format(GlobalWeld.weldJ2.aFW, "#0.0")
        txt21.Text = Format(GlobalWeld.weldJ2.s, "#0.0")
        txt22.Text = Format(GlobalWeld.weldJ2.z, "#0.0")

        lblt2.Text = "Ref thickness: " & Format(GlobalProfile.ProfWeld.tw, "#0.0") & " mm"

        ' The loads are shown with one decimal. The Validated handlers store values rounded the
        ' same way, so what is shown and what is stored agree.
        txt1.Text = Format(GlobalWeld.weldJoint.N, "#0.0")
        txt2.Text = Format(GlobalWeld.weldJoint.My, "#0.0")
        txt3.Text = Format(GlobalWeld.weldJoint.Vz, "#0.0")
        txt4.Text = Format(GlobalWeld.weldJoint.Mz, "#0.0")
        txt5.Text = Format(GlobalWeld.weldJoint.Vy, "#0.0")

        If GlobalWeld.weldJoint.respSimplified = True Then
            ChkWeldsimpl.Checked = True
        Else
            ChkWeldsimpl.Checked = False
        End If

    End Sub

    Private Sub cboWeld1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWeld1.SelectedIndexChanged


    End Sub

    Private Sub txt21_TextChanged(sender As Object, e As EventArgs) Handles txt21.TextChanged

    End Sub

    Private Sub cboProfile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProfile.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice, not when writeInput sets
    ''' SelectedItem. The Initializing test is an extra guard. The picked index is used directly in
    ''' ProfListSteel, which matches because writeInput filled the items in list order.
    ''' </summary>
    Private Sub cboProfile_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboProfile.SelectionChangeCommitted

        If Initializing Then Exit Sub

        GlobalProfile.ProfWeld = GlobalProfile.ProfListSteel.Item(cboProfile.SelectedIndex)

        GlobalProfile.ProfWeld.NameMat = GlobalProfile.ProfWeld.NameMat

        GlobalProfile.Prof.ymax = GlobalProfile.Prof.ymax
        GlobalProfile.Prof.ymin = GlobalProfile.Prof.ymin
        ' Repeats the visibility rules from the constructor for the newly picked section, so a
        ' section change shows or hides the cope-hole group, end-weld box, weld 2 and the Mz and
        ' Vy loads. The stored values behind hidden controls are kept.
        If GlobalProfile.ProfWeld.respCopehole = True Then
            grbCopehole.Visible = True
        Else
            grbCopehole.Visible = False
        End If
        Select Case GlobalProfile.ProfWeld.Id
            Case 101 To 105, 131, 132, 161, 162, 201, 202, 210, 220, 221, 301
                chkEndWeld.Visible = True
            Case 100 To 320
                chkEndWeld.Visible = False
        End Select

        grb2.Visible = True
        Select Case GlobalProfile.ProfWeld.Id
            Case 150 To 153, 160 To 165, 310
                grb2.Visible = False
            Case 301, 302, 303
                grb2.Visible = False
            Case Else

        End Select
        Select Case GlobalProfile.ProfWeld.Id
            Case 131, 132, 161, 162, 210, 301, 302
                lbl4.Visible = False
                txt4.Visible = False
                lbl5.Visible = False
                txt5.Visible = False
            Case 101 To 320
                lbl4.Visible = True
                txt4.Visible = True
                lbl5.Visible = True
                txt5.Visible = True
            Case Else

        End Select

        ' The check runs before the labels below are updated, so while it runs the form still
        ' shows the old fuk and reference thicknesses.
        UpdateCalcWeld()

        lblweld_fuk.Text = "fuk = " & Format(GlobalProfile.ProfWeld.fuk, "#0")

        lblt1.Text = "Ref thickness: " & Format(GlobalProfile.ProfWeld.tf1, "#0.0") & " mm"
        lblt2.Text = "Ref thickness: " & Format(GlobalProfile.ProfWeld.tw, "#0.0") & " mm"

    End Sub

    ''' <summary>
    ''' Stores the picked list position as weld 1's type and switches which size boxes are visible.
    ''' It then runs the check again with the new type.
    ''' </summary>
    Private Sub cboWeld1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboWeld1.SelectionChangeCommitted
        If Initializing Then Exit Sub

        GlobalWeld.weldJ1.type = cboWeld1.SelectedIndex

        Select Case cboWeld1.SelectedIndex
            Case 0, 1
                ' For section 301 both fillet choices are stored as type 0. The combo still shows
                ' whichever of the two the user picked.
                If GlobalProfile.ProfWeld.Id = 301 Then
                    GlobalWeld.weldJ1.type = 0
                End If
                grb10.Visible = False
                lbl10.Visible = True
                txt10.Visible = True
            Case 2, 3
                grb10.Visible = True
                lbl10.Visible = False
                txt10.Visible = False
        End Select

        UpdateCalcWeld()

    End Sub

    Private Sub cboWeld1_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles cboWeld1.MeasureItem

    End Sub

    ''' <summary>
    ''' Paints one row: a hatched or white background, the type name moved right past the icon, and
    ''' then the icon at the left edge. e.Index is -1 when there is no item to draw, so the method
    ''' returns before indexing Items or Images.
    ''' </summary>
    Private Sub cboWeld1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboWeld1.DrawItem

        If e.Index < 0 Then Exit Sub

        Dim bounds As Rectangle = e.Bounds

        Dim index As Integer = If(e.Index >= 0, e.Index, 0)

        If (e.State And DrawItemState.Selected) <> 0 Then

            e.Graphics.FillRectangle(GlobalWritePrint.BlueHatch, bounds)

            ' The text starts 1.3 icon widths from the left. For a 16-pixel image that is 20.8
            ' pixels, which leaves a gap between icon and name.
            e.Graphics.DrawString(CStr(cboWeld1.Items(index).ToString), e.Font, Brushes.White, e.Bounds.Left + 1.3 * ImageWeld1.Images(e.Index).Width, e.Bounds.Top)

        Else

            e.Graphics.FillRectangle(Brushes.White, bounds)

            e.Graphics.DrawString(CStr(cboWeld1.Items(index).ToString), e.Font, Brushes.Black, e.Bounds.Left + 1.3 * ImageWeld1.Images(e.Index).Width, e.Bounds.Top)

        End If

        ' Draw the current ComboBox item to the location 
        ' of the DropDown rectangle adjusted for the size of the image.
        e.Graphics.DrawImage(ImageWeld1.Images(e.Index), e.Bounds.Left, e.Bounds.Top + CInt(0.1 * ImageWeld1.Images(e.Index).Height))

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub txt10_TextChanged(sender As Object, e As EventArgs) Handles txt10.TextChanged

    End Sub

    ''' <summary>
    ''' Validated runs after focus has left the box and validation has passed. If the text does not
    ''' convert, or is below the 2 mm minimum, a message is shown, focus goes back to the box and
    ''' nothing is stored. Only an accepted value reaches weldJ1.aFW and the recalculation.
    ''' </summary>
    Private Sub txt10_Validated(sender As Object, e As EventArgs) Handles txt10.Validated

        Dim value As Single

        With txt10
            Try
                value = convertDecimal(.Text)
                If value < 2 Then
                    MessageBox.Show(" a >= 2 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    ' The box is reset to the minimum, but the stored throat keeps its earlier
                    ' value until the box is validated again.
                    txt10.Text = 2
                    .Focus()
                    Exit Sub
                End If
                ' Formatting and reading the text back rounds the stored value to one decimal. For
                ' example, 4.26 becomes "4.3" and 4.3 is stored. The store then matches what
                ' writeInput would show.
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try


        End With

        GlobalWeld.weldJ1.aFW = value

        UpdateCalcWeld()

    End Sub

    Private Sub txt11_TextChanged(sender As Object, e As EventArgs) Handles txt11.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as txt10_Validated, but for weld 1's part-penetration depth s, with a 1 mm
    ''' minimum. txt12_Validated compares z with this stored s, so s should be entered first.
    ''' </summary>
    Private Sub txt11_Validated(sender As Object, e As EventArgs) Handles txt11.Validated

        Dim value As Single

        With txt11
            Try
                value = convertDecimal(.Text)
                If value < 1 Then
                    MessageBox.Show(" s >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt11.Text = 1
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try


        End With

        GlobalWeld.weldJ1.s = value

        UpdateCalcWeld()

    End Sub

    Private Sub txt20_TextChanged(sender As Object, e As EventArgs) Handles txt20.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as txt10_Validated, but for the throat of weld 2, with the same 2 mm minimum.
    ''' </summary>
    Private Sub txt20_Validated(sender As Object, e As EventArgs) Handles txt20.Validated

        Dim value As Single

        With txt20
            Try
                value = convertDecimal(.Text)
                If value < 2 Then
                    MessageBox.Show(" a >= 2 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt20.Text = 2
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJ2.aFW = value

        UpdateCalcWeld()

    End Sub


    Private Sub cboMat_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub cboWeld2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWeld2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Stores the picked position as weld 2's type and switches its size boxes the same way as weld
    ''' 1. Unlike the weld 1 handler, it has no section-specific override.
    ''' </summary>
    Private Sub cboWeld2_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboWeld2.SelectionChangeCommitted

        GlobalWeld.weldJ2.type = cboWeld2.SelectedIndex
        Select Case cboWeld2.SelectedIndex
            Case 0, 1
                grb20.Visible = False
                lbl20.Visible = True
                txt20.Visible = True
            Case 2, 3
                grb20.Visible = True
                lbl20.Visible = False
                txt20.Visible = False
        End Select

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Same flow as txt11_Validated, but for weld 2's s, which txt22_Validated uses for its upper
    ''' limit on z.
    ''' </summary>
    Private Sub txt21_Validated(sender As Object, e As EventArgs) Handles txt21.Validated

        Dim value As Single

        With txt21
            Try
                value = convertDecimal(.Text)
                If value < 1 Then
                    MessageBox.Show(" s >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt21.Text = 1
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try


        End With

        GlobalWeld.weldJ2.s = value

        UpdateCalcWeld()

    End Sub

    Private Sub txt12_TextChanged(sender As Object, e As EventArgs) Handles txt12.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts z from 0 up to twice the stored s of weld 1. For example, with s = 4 an entry of 9
    ''' is refused and the box is set to 8. The limit uses weldJ1.s as already stored, not a value
    ''' still being typed in txt11.
    ''' </summary>
    Private Sub txt12_Validated(sender As Object, e As EventArgs) Handles txt12.Validated
        Dim value As Single

        With txt12
            Try
                value = convertDecimal(.Text)
                If value < 0 Then
                    MessageBox.Show(" z >= 0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt12.Text = 0
                    .Focus()
                    Exit Sub
                ElseIf value > 2 * GlobalWeld.weldJ1.s Then
                    MessageBox.Show(" z <= 2*s ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt12.Text = 2 * GlobalWeld.weldJ1.s
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJ1.z = value

        UpdateCalcWeld()

    End Sub

    Private Sub txt22_TextChanged(sender As Object, e As EventArgs) Handles txt22.TextChanged

    End Sub

    ''' <summary>
    ''' Same range check as txt12_Validated, with the upper limit taken from weld 2's stored s.
    ''' </summary>
    Private Sub txt22_Validated(sender As Object, e As EventArgs) Handles txt22.Validated
        Dim value As Single

        With txt22
            Try
                value = convertDecimal(.Text)
                If value < 0 Then
                    MessageBox.Show(" z >= 0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt22.Text = 0
                    .Focus()
                    Exit Sub
                ElseIf value > 2 * GlobalWeld.weldJ2.s Then
                    MessageBox.Show(" z <= 2*s ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txt22.Text = 2 * GlobalWeld.weldJ2.s
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJ2.z = value

        UpdateCalcWeld()
    End Sub

    Private Sub txt1_TextChanged(sender As Object, e As EventArgs) Handles txt1.TextChanged

    End Sub

    ''' <summary>
    ''' The loads have no range limit, so negative values are accepted as signed forces. A value
    ''' that cannot be converted shows a plain message and refocuses the box. Otherwise the rounded
    ''' value is stored in weldJoint.N.
    ''' </summary>
    Private Sub txt1_Validated(sender As Object, e As EventArgs) Handles txt1.Validated
        Dim value As Single

        With txt1
            Try
                value = convertDecimal(.Text)

                If IsNumeric(value) = False Then
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text

            Catch ex As Exception
                MsgBox(" You Must Enter a numeric number ")
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJoint.N = value
        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' The load boxes form a loop: N, My, Vz, Mz, Vy, then back to N. Up from N goes to Vy when the
    ''' moment boxes are visible and to Vz when they are hidden. SuppressKeyPress stops Enter and
    ''' the arrows from also reaching the text box.
    ''' </summary>
    Private Sub txt1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt1.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                e.SuppressKeyPress = True
                txt2.Focus()
            Case Keys.Up
                e.SuppressKeyPress = True
                If txt4.Visible = True Then
                    txt5.Focus()
                Else
                    txt3.Focus()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Paints weld 2's rows exactly as cboWeld1_DrawItem does, using the same ImageWeld1 icons and
    ''' offsets.
    ''' </summary>
    Private Sub cboWeld2_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboWeld2.DrawItem

        If e.Index < 0 Then Exit Sub

        Dim bounds As Rectangle = e.Bounds

        Dim index As Integer = If(e.Index >= 0, e.Index, 0)

        If (e.State And DrawItemState.Selected) <> 0 Then

            e.Graphics.FillRectangle(GlobalWritePrint.BlueHatch, bounds)

            e.Graphics.DrawString(CStr(cboWeld2.Items(index).ToString), e.Font, Brushes.White, e.Bounds.Left + 1.3 * ImageWeld1.Images(e.Index).Width, e.Bounds.Top)

        Else

            e.Graphics.FillRectangle(Brushes.White, bounds)

            e.Graphics.DrawString(CStr(cboWeld2.Items(index).ToString), e.Font, Brushes.Black, e.Bounds.Left + 1.3 * ImageWeld1.Images(e.Index).Width, e.Bounds.Top)

        End If

        ' Draw the current ComboBox item to the location 
        ' of the DropDown rectangle adjusted for the size of the image.
        e.Graphics.DrawImage(ImageWeld1.Images(e.Index), e.Bounds.Left, e.Bounds.Top + CInt(0.1 * ImageWeld1.Images(e.Index).Height))

    End Sub

    ''' <summary>
    ''' Copies the box state into weldJoint.respEndweld and runs the check again. It is skipped
    ''' while writeInput is setting the box during construction.
    ''' </summary>
    Private Sub chkEndWeld_CheckedChanged(sender As Object, e As EventArgs) Handles chkEndWeld.CheckedChanged
        If Initializing Then Exit Sub

        If chkEndWeld.Checked = True Then
            GlobalWeld.weldJoint.respEndweld = True
        Else
            GlobalWeld.weldJoint.respEndweld = False
        End If

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Enter or Down moves from weld 1's throat to weld 2's throat. The key press is not suppressed
    ''' here.
    ''' </summary>
    Private Sub txt10_KeyDown(sender As Object, e As KeyEventArgs) Handles txt10.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                txt20.Focus()
        End Select

    End Sub

    Private Sub txt11_KeyDown(sender As Object, e As KeyEventArgs) Handles txt11.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                txt12.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Every key that moves on from z goes back to s, so the two part-penetration boxes take turns.
    ''' </summary>
    Private Sub txt12_KeyDown(sender As Object, e As KeyEventArgs) Handles txt12.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Up, Keys.Down
                txt11.Focus()
        End Select
    End Sub

    Private Sub txt4_TextChanged(sender As Object, e As EventArgs) Handles txt4.TextChanged

    End Sub

    Private Sub txt2_TextChanged(sender As Object, e As EventArgs) Handles txt2.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as txt1_Validated; the rounded value goes to weldJoint.My.
    ''' </summary>
    Private Sub txt2_Validated(sender As Object, e As EventArgs) Handles txt2.Validated
        Dim value As Single

        With txt2
            Try
                value = convertDecimal(.Text)

                If IsNumeric(value) = False Then
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text

            Catch ex As Exception
                MsgBox(" You Must Enter a numeric number ")
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJoint.My = value

        UpdateCalcWeld()
    End Sub

    Private Sub txt3_TextChanged(sender As Object, e As EventArgs) Handles txt3.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as txt1_Validated; the rounded value goes to weldJoint.Vz.
    ''' </summary>
    Private Sub txt3_Validated(sender As Object, e As EventArgs) Handles txt3.Validated
        Dim value As Single

        With txt3
            Try
                value = convertDecimal(.Text)

                If IsNumeric(value) = False Then
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text

            Catch ex As Exception
                MsgBox(" You Must Enter a numeric number ")
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJoint.Vz = value
        UpdateCalcWeld()

    End Sub

    Private Sub txt0_TextChanged(sender As Object, e As EventArgs) Handles txt0.TextChanged

    End Sub

    ''' <summary>
    ''' The joint Id is stored as typed, with no check, and the check is run again.
    ''' </summary>
    Private Sub txt0_Validated(sender As Object, e As EventArgs) Handles txt0.Validated

        GlobalWeld.weldJoint.id = txt0.Text

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Saves the current profile and a copy of the steel list before opening the section dialog,
    ''' which may change both. OK leaves the changes and clears the global ResultsOK flag. Cancel
    ''' puts the saved profile and list contents back. Any other result leaves things as they are.
    ''' </summary>
    Private Sub btnSection_Click(sender As Object, e As EventArgs) Handles btnSection.Click

        GlobalProfile.ProfBu = GlobalProfile.Prof
        ' The backup list is cleared before filling, so it holds exactly the current entries and
        ' not leftovers from an earlier opening of the dialog.
        GlobalProfile.ProfListSteelbu.Clear()
        GlobalProfile.ProfListSteelbu.AddRange(GlobalProfile.ProfListSteel)

        Dim resultProf As DialogResult
        Dim FrmProfile As New Profile.frmProfile
        resultProf = FrmProfile.ShowDialog(Me)

        If resultProf = System.Windows.Forms.DialogResult.OK Then
            ResultsOK = False

        ElseIf resultProf = System.Windows.Forms.DialogResult.Cancel Then
            GlobalProfile.Prof = GlobalProfile.ProfBu
            GlobalProfile.ProfListSteel.Clear()
            GlobalProfile.ProfListSteel.AddRange(GlobalProfile.ProfListSteelbu)

        End If

    End Sub

    Private Sub cboProfile_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboProfile.SelectedValueChanged

    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs) Handles GroupBox5.Enter

    End Sub


    Private Sub txtCope_TextChanged(sender As Object, e As EventArgs) Handles txtCope.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as the size boxes, but for the cope-hole radius, with a 5 mm minimum. The value is
    ''' stored with one decimal even though writeInput shows it without decimals.
    ''' </summary>
    Private Sub txtcope_Validated(sender As Object, e As EventArgs) Handles txtCope.Validated
        Dim value As Single

        With txtCope
            Try
                value = convertDecimal(.Text)
                If value < 5 Then
                    MessageBox.Show(" R >= 5 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    txtCope.Text = 5
                    .Focus()
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text
            Catch ex As Exception
                MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                .Focus()
                Exit Sub
            End Try


        End With

        GlobalWeld.weldJoint.Copehole = value

        UpdateCalcWeld()
    End Sub


    ''' <summary>
    ''' Turning the cope hole on shows the radius box and fills it from the stored radius. Turning
    ''' it off only hides the box and keeps the stored radius for the next time. Either way the flag
    ''' is stored and the check runs again.
    ''' </summary>
    Private Sub chkcope_CheckedChanged(sender As Object, e As EventArgs) Handles chkCope.CheckedChanged

        If Initializing Then Exit Sub

        If chkCope.Checked = True Then
            GlobalWeld.weldJoint.respCopehole = True
            lblCope1.Visible = True
            lblCope2.Visible = True
            txtCope.Visible = True
            txtCope.Text = Format(GlobalWeld.weldJoint.Copehole, "#0")
        Else
            GlobalWeld.weldJoint.respCopehole = False
            lblCope1.Visible = False
            lblCope2.Visible = False
            txtCope.Visible = False
        End If

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Enter or Down from the radius moves to weld 1's type combo, which starts the weld inputs.
    ''' </summary>
    Private Sub txtCope_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCope.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                cboWeld1.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Stores the simplified-method choice and runs the check again. It is skipped during
    ''' construction, like the other option boxes.
    ''' </summary>
    Private Sub ChkWeldsimpl_CheckedChanged(sender As Object, e As EventArgs) Handles ChkWeldsimpl.CheckedChanged

        If Initializing Then Exit Sub

        If ChkWeldsimpl.Checked = True Then
            GlobalWeld.weldJoint.respSimplified = True
        Else
            GlobalWeld.weldJoint.respSimplified = False
        End If

        UpdateCalcWeld()

    End Sub

    Private Sub txt2_KeyDown(sender As Object, e As KeyEventArgs) Handles txt2.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                e.SuppressKeyPress = True
                txt3.Focus()
            Case Keys.Up
                txt1.Focus()
        End Select

    End Sub


    Private Sub txt3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt3.KeyPress

    End Sub

    ''' <summary>
    ''' Down from Vz goes to Mz when the moment boxes are shown. When they are hidden it wraps to N,
    ''' so the loop then covers only N, My and Vz.
    ''' </summary>
    Private Sub txt3_KeyDown(sender As Object, e As KeyEventArgs) Handles txt3.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                e.SuppressKeyPress = True
                If txt4.Visible = True Then
                    txt4.Focus()
                Else
                    txt1.Focus()
                End If
            Case Keys.Up
                txt2.Focus()
        End Select

    End Sub

    Private Sub txt21_KeyDown(sender As Object, e As KeyEventArgs) Handles txt21.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                txt22.Focus()
        End Select

    End Sub

    Private Sub txt22_KeyDown(sender As Object, e As KeyEventArgs) Handles txt22.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Up, Keys.Down
                txt21.Focus()
        End Select

    End Sub


    ''' <summary>
    ''' Enter or Down from weld 2's throat moves into the load boxes at N.
    ''' </summary>
    Private Sub txt20_KeyDown(sender As Object, e As KeyEventArgs) Handles txt20.KeyDown

        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                txt1.Focus()
        End Select

    End Sub

    Private Sub txt4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt4.KeyPress

    End Sub

    Private Sub txt4_KeyDown(sender As Object, e As KeyEventArgs) Handles txt4.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                e.SuppressKeyPress = True
                txt5.Focus()
            Case Keys.Up
                txt3.Focus()
        End Select

    End Sub

    Private Sub txt5_TextChanged(sender As Object, e As EventArgs) Handles txt5.TextChanged

    End Sub

    ''' <summary>
    ''' Down from Vy wraps to N, which closes the five-box loop that txt1_KeyDown starts.
    ''' </summary>
    Private Sub txt5_KeyDown(sender As Object, e As KeyEventArgs) Handles txt5.KeyDown
        Select Case e.KeyCode
            Case Keys.Return, Keys.Down
                e.SuppressKeyPress = True
                txt1.Focus()
            Case Keys.Up
                txt4.Focus()
        End Select


    End Sub

    ''' <summary>
    ''' Same flow as txt1_Validated; the rounded value goes to weldJoint.Mz.
    ''' </summary>
    Private Sub txt4_Validated(sender As Object, e As EventArgs) Handles txt4.Validated
        Dim value As Single

        With txt4
            Try
                value = convertDecimal(.Text)

                If IsNumeric(value) = False Then
                    Exit Sub
                End If

                .Text = Format(value, "#0.0")
                value = .Text

            Catch ex As Exception
                MsgBox(" You Must Enter a numeric number ")
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJoint.Mz = value

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Same flow as txt1_Validated; the rounded value goes to weldJoint.Vy.
    ''' </summary>
    Private Sub txt5_Validated(sender As Object, e As EventArgs) Handles txt5.Validated
        Dim value As Single

        With txt5
            Try
                value = convertDecimal(.Text)

                If IsNumeric(value) = False Then
                    Exit Sub
                End If
                .Text = Format(value, "#0.0")
                value = .Text


            Catch ex As Exception
                MsgBox(" You Must Enter a numeric number ")
                .Focus()
                Exit Sub
            End Try

        End With

        GlobalWeld.weldJoint.Vy = value

        UpdateCalcWeld()

    End Sub


    Private Sub cboProfile_MouseMove(sender As Object, e As MouseEventArgs) Handles cboProfile.MouseMove

    End Sub
End Class
