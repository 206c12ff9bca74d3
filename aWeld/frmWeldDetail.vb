Imports Globals
''' <summary>
''' Edits two weld records held in GlobalWeld: weldD1 for the left group and weldD2 for the right.
''' Each accepted change is written straight into the shared global object, and the weld check is
''' recalculated after it. WriteInput copies the globals into the controls once. After that, data
''' flows only from the controls to the globals, except where the recommended-size buttons push
''' computed values back into the text boxes.
''' </summary>
Public Class frmWeldDetail
    ''' <summary>
    ''' True from construction until the constructor finishes. Event handlers fired while WriteInput
    ''' fills the controls (CheckedChanged when Checked is set, for instance) therefore exit at once
    ''' instead of writing half-loaded control values back to GlobalWeld and recalculating.
    ''' </summary>
    Private Initializing As Boolean = True
    Public box As Form

    Sub New()
        ' Set again here because the handlers below test it; it must stay True until WriteInput
        ' has finished setting every control.
        Initializing = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        WriteInput()

        ' Runs the weld calculation once, so the other open forms show results for the loaded data
        ' before the user edits anything.
        UpdateCalcWeld()
        ' Rewrites the label set in WriteInput, reading fuk after the first calculation; this text
        ' has no MPa suffix, unlike the one set by the material handlers. Format "#0" drops the
        ' decimals, so 355.4 shows as "fuk = 355".
        lblweldA_fuk.Text = "fuk = " + Format(GlobalWeld.weldD1.fuk, "#0")
        lblweldb_fuk.Text = "fuk = " + Format(GlobalWeld.weldD2.fuk, "#0")
        ' In demo mode the material lists are locked, so weldD1 and weldD2 keep the materials they
        ' were loaded with.
        If GlobalMain.Main.Demo Then
            cboMatA.Enabled = False
            cboMatB.Enabled = False
        End If

        ' From here on, every change the handlers see is treated as user input.
        Initializing = False


    End Sub
    ''' <summary>
    ''' Reads plate thickness t for weld A once focus has left the box. Accepted input is rounded to
    ''' one decimal through the display and stored as that rounded value: 8.47 becomes the text 8.5
    ''' and weldD1.t = 8.5, then the weld is recalculated. Rejected input leaves weldD1.t unchanged
    ''' and skips the recalculation.
    ''' </summary>
    Private Sub txt11_Validated(sender As Object, e As EventArgs) Handles txt11.Validated
        Dim thisTextbox As TextBox = txt11
        Dim tmpVal As Single
        Try
            ' convertDecimal handles the text first; if it or CSng throws, as for empty or
            ' non-numeric text, the Catch branch reports it and returns focus.
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" t >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                ' The box is reset to 1, but weldD1.t is not written here; the stored value only
                ' changes when a later Validated pass accepts the text.
                txt11.Text = 1
                thisTextbox.Focus()
                Exit Sub
            Else
                ' Formatting and then parsing back ties the stored Single to exactly what the user
                ' sees.
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        ' Only reached for input of 1 mm or more.
        GlobalWeld.weldD1.t = tmpVal
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Fillet size a for weld A, with the same 1 mm lower limit and one-decimal rounding as the
    ''' thickness box; the accepted value goes to weldD1.aFW.
    ''' </summary>
    Private Sub txt14_Validated(sender As Object, e As EventArgs) Handles txt14.Validated
        Dim thisTextbox As TextBox = txt14
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" a >= 1mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt14.Text = 1
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD1.aFW = tmpVal
        UpdateCalcWeld()
    End Sub


    ''' <summary>
    ''' Loads both welds from GlobalWeld into the controls: material lists, weld type lists, all
    ''' numeric fields formatted to one decimal, the recommended-size button captions and the check
    ''' boxes. It must run while Initializing is True, because setting Checked and SelectedIndex
    ''' here would otherwise drive the change handlers.
    ''' </summary>
    Sub WriteInput()

        ' Clearing DataSource first drops any old binding before the material dictionary is bound
        ' again.
        cboMatA.DataSource = Nothing
        ' A BindingSource over MatSteelData gives one item per entry. Key serves as both the shown
        ' text and the value, so lookups elsewhere use that key.
        cboMatA.DataSource = New BindingSource(GlobalMaterial.MatSteelData, Nothing)
        cboMatA.DisplayMember = "Key"
        cboMatA.ValueMember = "Key"
        ' Selection is by value, so the material name stored in weldD1 must equal a key of
        ' MatSteelData for the box to show it.
        cboMatA.SelectedValue = GlobalWeld.weldD1.Mat.MatData.Name
        lblweldA_fuk.Text = "fuk = " + Format(GlobalWeld.weldD1.fuk, "#0") + " MPa"

        ' The array has one slot per image in ImageListWeld.
        Dim types(0 To Me.ImageListWeld.Images.Count - 1) As String
        Dim ik As Integer
        ' Reads Weldtypes_Double at each index from 0 to the image count minus one, so it needs an
        ' entry at every image index.
        For ik = 0 To Me.ImageListWeld.Images.Count - 1
            types(ik) = GlobalWeld.Weldtypes_Double(ik)
        Next
        With cboWeldA
            ' Owner drawing hands the painting of each item to cboWeldA_DrawItem, which puts the
            ' weld image beside the text.
            .DrawMode = DrawMode.OwnerDrawVariable
            ' DropDownList stops free typing, so the selected index always names a list entry.
            .DropDownStyle = ComboBoxStyle.DropDownList
            ' One visible row per image, so all types show without scrolling.
            .MaxDropDownItems = Me.ImageListWeld.Images.Count
            ' Rows are 10 % taller than the images; a 16-pixel image gives 17.6, stored as the
            ' integer 18.
            .ItemHeight = 1.1 * Me.ImageListWeld.ImageSize.Height
            ' DataSource is cleared before DisplayMember and ValueMember are set, so the new names
            ' apply to the binding made next.
            .DataSource = Nothing
            .DisplayMember = "Key"
            .ValueMember = "Key"
            .DataSource = New BindingSource(GlobalWeld.Weldtypes_Double, Nothing)
            ' The list position is the weld type code. This line reads type as an index, and the
            ' selection handler writes SelectedIndex back as type, so list order and type codes
            ' must stay aligned.
            .SelectedIndex = GlobalWeld.weldD1.type
        End With
        txt10.Text = GlobalWeld.weldD1.id
        txt11.Text = Format(GlobalWeld.weldD1.t, "#0.0")
        txt12.Text = Format(GlobalWeld.weldD1.Sig, "#0.0")
        txt13.Text = Format(GlobalWeld.weldD1.Tau, "#0.0")
        txt14.Text = Format(GlobalWeld.weldD1.aFW, "#0.0")
        txt15.Text = Format(GlobalWeld.weldD1.s, "#0.0")
        txt16.Text = Format(GlobalWeld.weldD1.z, "#0.0")

        ' Shows only the fields the type needs: codes 0 and 1 show only the size a, 2 and 3 only
        ' the s and z group, and 4 shows both.
        Select Case GlobalWeld.weldD1.type
            Case 0, 1 ' Fillet
                grb10.Visible = False
                lbl14.Visible = True
                txt14.Visible = True
            Case 2, 3 ' PartPen
                grb10.Visible = True
                lbl14.Visible = False
                txt14.Visible = False
            Case 4
                grb10.Visible = True
                lbl14.Visible = True
                txt14.Visible = True
        End Select
        ' The caption shows the factor to two decimals, so a factor of 0.7 reads "Fillet: 0.70";
        ' btnAFw_Click multiplies t by this same factor.
        btnAFw.Text = "Fillet: " + Format(GlobalSetupSteelWeld.SetupWeld.weldA_aFactor, "#0.00")
        Dim txtA As String
        ' Builds the partial penetration caption: factors 0.3 and 0.2 give "PP: s = 0.30  ;z =
        ' 0.20", matching what btnAPP_Click applies.
        txtA = "PP: s = " + Format(GlobalSetupSteelWeld.SetupWeld.weldA_sFactor, "#0.00") + "  ;"
        txtA += "z = " + Format(GlobalSetupSteelWeld.SetupWeld.weldA_zFactor, "#0.00")
        btnAPP.Text = txtA

        ' Setting Checked raises CheckedChanged, which Initializing turns into a no-op here.
        If GlobalWeld.weldD1.respSimplified Then
            ChkWeldAsimpl.Checked = True
        Else
            ChkWeldAsimpl.Checked = False
        End If
        ' Weld B repeats the weld A loading against weldD2 and the second set of controls.
        cboMatB.DataSource = Nothing
        cboMatB.DataSource = New BindingSource(GlobalMaterial.MatSteelData, Nothing)
        cboMatB.DisplayMember = "Key"
        cboMatB.ValueMember = "Key"

        ' As for weld A, the stored material name must be a key of MatSteelData for a selection to
        ' show.
        cboMatB.SelectedValue = GlobalWeld.weldD2.Mat.MatData.Name
        lblweldb_fuk.Text = "fuk = " + Format(GlobalWeld.weldD2.fuk, "#0") + " MPa"
        With cboWeldB
            .DrawMode = DrawMode.OwnerDrawVariable
            .DropDownStyle = ComboBoxStyle.DropDownList
            .MaxDropDownItems = Me.ImageListWeld.Images.Count
            .ItemHeight = 1.1 * Me.ImageListWeld.ImageSize.Height
            .DataSource = Nothing
            .DisplayMember = "Key"
            .ValueMember = "Key"
            .DataSource = New BindingSource(GlobalWeld.Weldtypes_Double, Nothing)
            ' Same rule as cboWeldA: the list index equals the type code.
            .SelectedIndex = GlobalWeld.weldD2.type
        End With
        txt20.Text = GlobalWeld.weldD2.id
        txt21.Text = Format(GlobalWeld.weldD2.t, "#0.0")
        txt22.Text = Format(GlobalWeld.weldD2.Sig, "#0.0")
        txt23.Text = Format(GlobalWeld.weldD2.Tau, "#0.0")
        txt24.Text = Format(GlobalWeld.weldD2.aFW, "#0.0")
        txt25.Text = Format(GlobalWeld.weldD2.s, "#0.0")
        txt26.Text = Format(GlobalWeld.weldD2.z, "#0.0")

        ' Same visibility rule as weld A, applied to grb20, lbl24 and txt24.
        Select Case GlobalWeld.weldD2.type
            Case 0, 1 ' Fillet
                grb20.Visible = False
                lbl24.Visible = True
                txt24.Visible = True
            Case 2, 3 ' PartPen
                grb20.Visible = True
                lbl24.Visible = False
                txt24.Visible = False
            Case 4
                grb20.Visible = True
                lbl24.Visible = True
                txt24.Visible = True
        End Select

        btnBFw.Text = "Fillet: " + Format(GlobalSetupSteelWeld.SetupWeld.weldB_aFactor, "#0.00")
        Dim txtB As String
        txtB = "PP: s = " + Format(GlobalSetupSteelWeld.SetupWeld.weldB_sFactor, "#0.00") + "  ;"
        txtB += "z = " + Format(GlobalSetupSteelWeld.SetupWeld.weldB_zFactor, "#0.00")
        btnBPP.Text = txtB


        If GlobalWeld.weldD2.respSimplified Then
            chkWeldBSimpl.Checked = True
        Else
            chkWeldBSimpl.Checked = False
        End If

        ' An inactive weld B hides the whole right group; chk2 lies on the panel over it and stays
        ' visible, so weld B can be turned on again.
        If GlobalWeld.weldD2.respInactive Then
            chk2.Checked = True
            grb2.Visible = False
        Else
            chk2.Checked = False
            grb2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Central refresh step, called after every accepted change. It recomputes the weld check from
    ''' the GlobalWeld data, then repaints every open form so any view drawing those results picks
    ''' them up. Handlers write GlobalWeld before calling it, so that order must be kept.
    ''' </summary>
    Sub UpdateCalcWeld()

        mCalcWeld.calcWeldDetail()
        ' Refresh invalidates and redraws each form at once, rather than waiting for the next
        ' paint cycle.
        For Each frm As Form In Application.OpenForms
            frm.Refresh()
        Next

    End Sub


    ''' <summary>
    ''' SelectionChangeCommitted fires when the user commits a choice, not when SelectedIndex is set
    ''' in code; the Initializing test still guards the load phase.
    ''' </summary>
    Private Sub cboweldA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboWeldA.SelectionChangeCommitted

        If Initializing Then
            Exit Sub
        End If
        GlobalWeld.weldD1.type = Me.cboWeldA.SelectedIndex
        ' Fields hidden by the new type keep their stored values in weldD1; only their visibility
        ' changes.
        Select Case GlobalWeld.weldD1.type
            Case 0, 1 ' Fillet
                grb10.Visible = False
                lbl14.Visible = True
                txt14.Visible = True
            Case 2, 3 ' PartPen
                grb10.Visible = True
                lbl14.Visible = False
                txt14.Visible = False
            Case 4
                grb10.Visible = True
                lbl14.Visible = True
                txt14.Visible = True
        End Select

        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Partial penetration s for weld A must be at least 1 mm and at most half the stored thickness
    ''' weldD1.t. With t = 10, entering 6 fails the upper check and the box is reset to 5. Entering
    ''' 4.96 passes and is stored as 5.0.
    ''' </summary>
    Private Sub txt15_Validated(sender As Object, e As EventArgs) Handles txt15.Validated
        Dim thisTextbox As TextBox = txt15
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" s >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt15.Text = 1
                thisTextbox.Focus()
                Exit Sub
            ElseIf tmpVal > GlobalWeld.weldD1.t / 2 Then
                MessageBox.Show(" s <= t/2 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt15.Text = CStr(txt11.Text / 2)
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD1.s = tmpVal
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' z for weld A is accepted from 0 up to twice the stored s. With s = 4, entering 9 fails and
    ''' the box shows 8; zero is allowed here, unlike for s and t.
    ''' </summary>
    Private Sub txt16_Validated(sender As Object, e As EventArgs) Handles txt16.Validated
        Dim thisTextbox As TextBox = txt16
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MessageBox.Show(" z >= 0 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt16.Text = CStr(0)
                thisTextbox.Focus()
                Exit Sub
            ElseIf tmpVal > 2 * GlobalWeld.weldD1.s Then
                MessageBox.Show(" z <= 2*s ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                ' The reset reads txt15's text rather than weldD1.s; the two agree once s has been
                ' accepted.
                txt16.Text = 2 * CDbl(txt15.Text)
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD1.z = tmpVal
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Arrow and Enter keys move focus through weld A's fields in a loop: Id, material, t, Sig,
    ''' Tau, type, then a or s and z depending on the type, and back to Id. From z, Down or Enter
    ''' wraps to the Id box.
    ''' </summary>
    Private Sub txt16_KeyDown(sender As Object, e As KeyEventArgs) Handles txt16.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                ' Suppressing the key keeps Enter from also reaching the single-line text box,
                ' which would otherwise beep.
                e.SuppressKeyPress = True
                Me.txt10.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt15.Focus()
        End Select

    End Sub

    Private Sub grb11_Enter(sender As Object, e As EventArgs) Handles grb11.Enter

    End Sub

    ''' <summary>
    ''' From t, Down or Enter moves to Sig and Up moves to the material list.
    ''' </summary>
    Private Sub txt11_KeyDown(sender As Object, e As KeyEventArgs) Handles txt11.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt12.Focus()
                Exit Sub
            Case Keys.Up
                Me.cboMatA.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Sig for weld A accepts zero or more. Unlike t, the text is not reset, so a negative entry
    ''' stays in the box with focus returned and weldD1.Sig unchanged.
    ''' </summary>
    Private Sub txt12_Validated(sender As Object, e As EventArgs) Handles txt12.Validated
        Dim thisTextbox As TextBox = txt12
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MsgBox(" Sig >= 0 ")
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MsgBox(" You Must Enter a numeric number ")
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD1.Sig = tmpVal
        UpdateCalcWeld()
    End Sub


    Private Sub txt15_TabStopChanged(sender As Object, e As EventArgs) Handles txt15.TabStopChanged

    End Sub

    Private Sub txt13_TextChanged(sender As Object, e As EventArgs) Handles txt13.TextChanged

    End Sub

    Private Sub grb1_Enter(sender As Object, e As EventArgs) Handles grb1.Enter

    End Sub

    Private Sub frmWeldDetail_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Tau for weld A follows the Sig rules: zero or more, rounded to one decimal, written to
    ''' weldD1.Tau.
    ''' </summary>
    Private Sub txt13_Validated(sender As Object, e As EventArgs) Handles txt13.Validated
        Dim thisTextbox As TextBox = txt13
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MsgBox(" Tau >= 0 ")
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MsgBox(" You Must Enter a numeric number ")
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD1.Tau = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt12_TextChanged(sender As Object, e As EventArgs) Handles txt12.TextChanged

    End Sub

    ''' <summary>
    ''' Replaces weldD1's material data with the dictionary entry for the chosen key and
    ''' recalculates. Only then is the fuk label refreshed, so it shows the value read after the
    ''' calculation.
    ''' </summary>
    Private Sub cboMatA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboMatA.SelectionChangeCommitted

        If Initializing Then
            Exit Sub
        End If

        GlobalWeld.weldD1.Mat.MatData = GlobalMaterial.MatSteelData(cboMatA.SelectedValue)


        UpdateCalcWeld()
        lblweldA_fuk.Text = "fuk = " + Format(GlobalWeld.weldD1.fuk, "#0") + " MPa"
    End Sub

    ''' <summary>
    ''' The Id text is stored as typed, with no check, so an empty Id is accepted.
    ''' </summary>
    Private Sub txt10_Validated(sender As Object, e As EventArgs) Handles txt10.Validated
        GlobalWeld.weldD1.id = txt10.Text
        UpdateCalcWeld()
    End Sub

    Private Sub txt20_TextChanged(sender As Object, e As EventArgs) Handles txt20.TextChanged

    End Sub

    ''' <summary>
    ''' Weld B's Id is stored as typed into weldD2.id, with no check.
    ''' </summary>
    Private Sub txt20_Validated(sender As Object, e As EventArgs) Handles txt20.Validated
        GlobalWeld.weldD2.id = txt20.Text
        UpdateCalcWeld()
    End Sub

    Private Sub cbowelda_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles cboWeldA.MeasureItem

    End Sub


    ''' <summary>
    ''' Paints one entry of the owner-drawn weld type list. The background depends on the selection
    ''' state, the entry text is offset to the right, and the image with the same index is drawn at
    ''' the left edge. Item and image share an index, so the ImageListWeld order must match the list
    ''' order.
    ''' </summary>
    Private Sub cboWeldA_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboWeldA.DrawItem

        ' DrawItem can be raised with index -1 when there is no item to paint, as with no
        ' selection; nothing is drawn then.
        If e.Index < 0 Then
            Exit Sub
        End If


        ' Get the bounds for the item.
        Dim rec As Rectangle = e.Bounds

        ' Get the index of the item.
        Dim i As Integer = If(e.Index >= 0, e.Index, 0)

        ' Draw the item.
        If ((e.State And DrawItemState.Selected) <> 0) Then

            ' Selected item -> hatched background.
            e.Graphics.FillRectangle(GlobalWritePrint.BlueHatch, rec)

            ' Text starts 1.3 image widths from the left (20.8 pixels for a 16-pixel image),
            ' leaving room for the image drawn last.
            e.Graphics.DrawString(Me.cboWeldA.Items(i).ToString(), e.Font, Brushes.White, e.Bounds.Left + 1.3 * Me.ImageListWeld.Images(e.Index).Width, e.Bounds.Top)
        Else

            ' Other -> white background.
            e.Graphics.FillRectangle(Brushes.White, rec)

            e.Graphics.DrawString(Me.cboWeldA.Items(i).ToString(), e.Font, Brushes.Black, e.Bounds.Left + 1.3 * Me.ImageListWeld.Images(e.Index).Width, e.Bounds.Top)

        End If


        ' Drawn after the background and text, so it sits on top. The top offset is a tenth of the
        ' image height, rounded: 2 pixels for a 16-pixel image.
        e.Graphics.DrawImage(Me.ImageListWeld.Images(e.Index), e.Bounds.Left, e.Bounds.Top + CInt(0.1 * Me.ImageListWeld.Images(e.Index).Height))

    End Sub

    Private Sub txt14_TextChanged(sender As Object, e As EventArgs) Handles txt14.TextChanged
    End Sub
    Private Sub txt11_TextChanged(sender As Object, e As EventArgs) Handles txt11.TextChanged
    End Sub

    Private Sub txt10_TextChanged(sender As Object, e As EventArgs) Handles txt10.TextChanged
    End Sub

    ''' <summary>
    ''' From a, Down or Enter goes to s when the type code is above 1 (of the types that show a,
    ''' only 4 also shows s) and otherwise wraps to Id.
    ''' </summary>
    Private Sub txt14_KeyDown(sender As Object, e As KeyEventArgs) Handles txt14.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                If GlobalWeld.weldD1.type > 1 Then
                    Me.txt15.Focus()
                Else
                    Me.txt10.Focus()
                End If
                Exit Sub
            Case Keys.Up
                Me.cboWeldA.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Up from Id goes to the last visible field: z for type codes above 1, otherwise a. Enter and
    ''' Down are not suppressed here.
    ''' </summary>
    Private Sub txt10_KeyDown(sender As Object, e As KeyEventArgs) Handles txt10.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down, Keys.Return
                Me.cboMatA.Focus()
                Exit Sub
            Case Keys.Up
                If GlobalWeld.weldD1.type > 1 Then
                    Me.txt16.Focus()
                Else
                    Me.txt14.Focus()
                End If
                Exit Sub
        End Select

    End Sub


    Private Sub txt12_KeyDown(sender As Object, e As KeyEventArgs) Handles txt12.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt13.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt11.Focus()
        End Select

    End Sub

    Private Sub txt13_KeyDown(sender As Object, e As KeyEventArgs) Handles txt13.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.cboWeldA.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt12.Focus()
        End Select

    End Sub

    Private Sub txt15_KeyDown(sender As Object, e As KeyEventArgs) Handles txt15.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt16.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt14.Focus()
        End Select

    End Sub

    Private Sub cboMatA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMatA.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' In the material list, Down would step to the next material; suppressing the key makes Down
    ''' move focus to t instead.
    ''' </summary>
    Private Sub cboMatA_KeyDown(sender As Object, e As KeyEventArgs) Handles cboMatA.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt11.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt10.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Down or Enter goes to a for types 0, 1 and 4 and to s for types 2 and 3, the first visible
    ''' size field. The key is suppressed so the selected type does not also change.
    ''' </summary>
    Private Sub cboWeldA_KeyDown(sender As Object, e As KeyEventArgs) Handles cboWeldA.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                Select Case GlobalWeld.weldD1.type
                    Case 0, 1, 4
                        Me.txt14.Focus()
                    Case 2, 3
                        Me.txt15.Focus()
                End Select
                e.SuppressKeyPress = True
                Exit Sub
            Case Keys.Up
                Me.txt13.Focus()
        End Select

    End Sub

    Private Sub txt15_TextChanged(sender As Object, e As EventArgs) Handles txt15.TextChanged

    End Sub

    Private Sub txt16_TextChanged(sender As Object, e As EventArgs) Handles txt16.TextChanged

    End Sub

    Private Sub txt25_TextChanged(sender As Object, e As EventArgs) Handles txt25.TextChanged

    End Sub

    ''' <summary>
    ''' Weld B's material change keeps the same order as weld A's: store, recalculate, then relabel.
    ''' </summary>
    Private Sub cboMatB_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboMatB.SelectionChangeCommitted
        If Initializing Then
            Exit Sub
        End If
        GlobalWeld.weldD2.Mat.MatData = GlobalMaterial.MatSteelData(cboMatB.SelectedValue)
        UpdateCalcWeld()
        lblweldb_fuk.Text = "fuk = " + Format(GlobalWeld.weldD2.fuk, "#0") + " MPa"
    End Sub

    Private Sub txt21_TextChanged(sender As Object, e As EventArgs) Handles txt21.TextChanged

    End Sub

    Private Sub txt22_TextChanged(sender As Object, e As EventArgs) Handles txt22.TextChanged

    End Sub

    Private Sub txt10_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt10.Validating

    End Sub

    ''' <summary>
    ''' Weld B navigation mirrors weld A's, over txt20 to txt26, cboMatB and cboWeldB.
    ''' </summary>
    Private Sub txt20_KeyDown(sender As Object, e As KeyEventArgs) Handles txt20.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down, Keys.Return
                Me.cboMatB.Focus()
                Exit Sub
            Case Keys.Up
                If GlobalWeld.weldD2.type > 1 Then
                    Me.txt26.Focus()
                Else
                    Me.txt24.Focus()
                End If
                Exit Sub
        End Select

    End Sub

    Private Sub txt21_KeyDown(sender As Object, e As KeyEventArgs) Handles txt21.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt22.Focus()
                Exit Sub
            Case Keys.Up
                Me.cboMatB.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Weld B thickness, with the same 1 mm limit and rounding as txt11, stored in weldD2.t.
    ''' </summary>
    Private Sub txt21_Validated(sender As Object, e As EventArgs) Handles txt21.Validated
        Dim thisTextbox As TextBox = txt21
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" t >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt21.Text = 1
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD2.t = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt22_KeyDown(sender As Object, e As KeyEventArgs) Handles txt22.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt23.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt21.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Weld B Sig: zero or more, rounded to one decimal, into weldD2.Sig.
    ''' </summary>
    Private Sub txt22_Validated(sender As Object, e As EventArgs) Handles txt22.Validated
        Dim thisTextbox As TextBox = txt22
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MsgBox(" Sig >= 0 ")
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MsgBox(" You Must Enter a numeric number ")
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD2.Sig = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt23_TextChanged(sender As Object, e As EventArgs) Handles txt23.TextChanged

    End Sub

    Private Sub txt23_KeyDown(sender As Object, e As KeyEventArgs) Handles txt23.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.cboWeldB.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt22.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Weld B Tau: zero or more, rounded to one decimal, into weldD2.Tau.
    ''' </summary>
    Private Sub txt23_Validated(sender As Object, e As EventArgs) Handles txt23.Validated
        Dim thisTextbox As TextBox = txt23
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MsgBox(" Tau >= 0 ")
                thisTextbox.Focus() : Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MsgBox(" You Must Enter a numeric number ")
            thisTextbox.Focus()
            Exit Sub
        End Try
        GlobalWeld.weldD2.Tau = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt14_Layout(sender As Object, e As LayoutEventArgs) Handles txt14.Layout

    End Sub

    Private Sub txt24_TextChanged(sender As Object, e As EventArgs) Handles txt24.TextChanged

    End Sub

    ''' <summary>
    ''' From weld B's a, type codes above 1 lead on to s; the others wrap to Id.
    ''' </summary>
    Private Sub txt24_KeyDown(sender As Object, e As KeyEventArgs) Handles txt24.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                If GlobalWeld.weldD2.type > 1 Then
                    Me.txt25.Focus()
                Else
                    Me.txt20.Focus()
                End If
                Exit Sub
            Case Keys.Up
                Me.cboWeldB.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Weld B fillet size a, at least 1 mm, into weldD2.aFW.
    ''' </summary>
    Private Sub txt24_Validated(sender As Object, e As EventArgs) Handles txt24.Validated
        Dim thisTextbox As TextBox = txt24
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" a >= 1mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt24.Text = 1
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD2.aFW = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt25_KeyDown(sender As Object, e As KeyEventArgs) Handles txt25.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt26.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt24.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Weld B s runs from 1 mm to half of weldD2.t; t = 12 allows up to 6. A larger entry resets
    ''' the box to txt21's text divided by two.
    ''' </summary>
    Private Sub txt25_Validated(sender As Object, e As EventArgs) Handles txt25.Validated
        Dim thisTextbox As TextBox = txt25
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 1 Then
                MessageBox.Show(" s >= 1 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt25.Text = 1
                thisTextbox.Focus()
                Exit Sub
            ElseIf tmpVal > GlobalWeld.weldD2.t / 2 Then
                MessageBox.Show(" s <= t/2 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt25.Text = CStr(txt21.Text / 2)
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try
        GlobalWeld.weldD2.s = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub txt26_TextChanged(sender As Object, e As EventArgs) Handles txt26.TextChanged

    End Sub

    Private Sub txt26_KeyDown(sender As Object, e As KeyEventArgs) Handles txt26.KeyDown
        Select Case e.KeyCode
            Case Keys.Down, Keys.Enter, Keys.Return
                e.SuppressKeyPress = True
                Me.txt20.Focus()
                Exit Sub
            Case Keys.Up
                Me.txt25.Focus()
        End Select

    End Sub

    Private Sub txt26_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt26.Validating

    End Sub

    ''' <summary>
    ''' Weld B z runs from 0 to twice weldD2.s; the reset value doubles txt25's text.
    ''' </summary>
    Private Sub txt26_Validated(sender As Object, e As EventArgs) Handles txt26.Validated
        Dim thisTextbox As TextBox = txt26
        Dim tmpVal As Single
        Try
            tmpVal = CSng(convertDecimal(thisTextbox.Text))
            If tmpVal < 0 Then
                MessageBox.Show(" z >= 0 mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt26.Text = CStr(0)
                thisTextbox.Focus()
                Exit Sub
            ElseIf tmpVal > 2 * GlobalWeld.weldD2.s Then
                MessageBox.Show(" z <= 2*s ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                txt26.Text = 2 * txt25.Text
                thisTextbox.Focus()
                Exit Sub
            Else
                thisTextbox.Text = Format(tmpVal, "#0.0")
                tmpVal = CSng(thisTextbox.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            thisTextbox.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldD2.z = tmpVal
        UpdateCalcWeld()
    End Sub

    Private Sub cboWeldA_MouseHover(sender As Object, e As EventArgs) Handles cboWeldA.MouseHover

    End Sub

    Private Sub cboWeldB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWeldB.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same painting as cboWeldA_DrawItem, reading cboWeldB's items with the shared ImageListWeld.
    ''' </summary>
    Private Sub cboWeldB_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboWeldB.DrawItem
        If e.Index < 0 Then
            Exit Sub
        End If


        ' Get the bounds for the item.
        Dim rec As Rectangle = e.Bounds

        ' Get the index of the item.
        Dim i As Integer = If(e.Index >= 0, e.Index, 0)

        ' Draw the item.
        If ((e.State And DrawItemState.Selected) <> 0) Then

            ' Selected item -> hatched background.
            e.Graphics.FillRectangle(GlobalWritePrint.BlueHatch, rec)

            e.Graphics.DrawString(Me.cboWeldB.Items(i).ToString(), e.Font, Brushes.White, e.Bounds.Left + 1.3 * Me.ImageListWeld.Images(e.Index).Width, e.Bounds.Top)
        Else

            ' Other -> white background.
            e.Graphics.FillRectangle(Brushes.White, rec)

            e.Graphics.DrawString(Me.cboWeldB.Items(i).ToString(), e.Font, Brushes.Black, e.Bounds.Left + 1.3 * Me.ImageListWeld.Images(e.Index).Width, e.Bounds.Top)

        End If


        e.Graphics.DrawImage(Me.ImageListWeld.Images(e.Index), e.Bounds.Left, e.Bounds.Top + CInt(0.1 * Me.ImageListWeld.Images(e.Index).Height))

    End Sub

    ''' <summary>
    ''' Writes weld B's type from the list position and sets the visibility of grb20, lbl24 and
    ''' txt24 by the same code mapping as weld A, before recalculating.
    ''' </summary>
    Private Sub cboWeldB_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboWeldB.SelectionChangeCommitted
        If Initializing Then
            Exit Sub
        End If
        GlobalWeld.weldD2.type = Me.cboWeldB.SelectedIndex
        Select Case GlobalWeld.weldD2.type
            Case 0, 1 ' Fillet
                grb20.Visible = False
                lbl24.Visible = True
                txt24.Visible = True
            Case 2, 3 ' PartPen
                grb20.Visible = True
                lbl24.Visible = False
                txt24.Visible = False
            Case 4
                grb20.Visible = True
                lbl24.Visible = True
                txt24.Visible = True
        End Select

        UpdateCalcWeld()
    End Sub


    Private Sub cboWeldA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWeldA.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Copies the check box state into weldD1.respSimplified and recalculates. This is skipped
    ''' during loading, when WriteInput sets the box from that same flag.
    ''' </summary>
    Private Sub ChkWeldAsimpl_CheckedChanged(sender As Object, e As EventArgs) Handles ChkWeldAsimpl.CheckedChanged

        If Initializing Then
            Exit Sub
        End If

        If ChkWeldAsimpl.Checked Then
            GlobalWeld.weldD1.respSimplified = True
        Else
            GlobalWeld.weldD1.respSimplified = False
        End If
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Same as weld A, writing weldD2.respSimplified.
    ''' </summary>
    Private Sub chkWeldBSimpl_CheckedChanged(sender As Object, e As EventArgs) Handles chkWeldBSimpl.CheckedChanged
        If Initializing Then
            Exit Sub
        End If
        If chkWeldBSimpl.Checked Then
            GlobalWeld.weldD2.respSimplified = True
        Else
            GlobalWeld.weldD2.respSimplified = False
        End If
        UpdateCalcWeld()
    End Sub

    Private Sub grb2_Enter(sender As Object, e As EventArgs) Handles grb2.Enter
    End Sub

    Private Sub grp21_Enter(sender As Object, e As EventArgs) Handles grp21.Enter

    End Sub

    Private Sub cboMatB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMatB.SelectedIndexChanged

    End Sub

    Private Sub grb30_Enter(sender As Object, e As EventArgs) Handles grb30.Enter

    End Sub

    Private Sub cboWeldA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboWeldA.KeyPress

    End Sub

    Private Sub cboWeldA_KeyUp(sender As Object, e As KeyEventArgs) Handles cboWeldA.KeyUp

    End Sub

    ''' <summary>
    ''' Marks weld B inactive or active in weldD2.respInactive, shows or hides the whole weld B
    ''' group to match, and recalculates in both cases. While Initializing, the flag already loaded
    ''' by WriteInput is left alone.
    ''' </summary>
    Private Sub chk2_CheckedChanged(sender As Object, e As EventArgs) Handles chk2.CheckedChanged
        If Initializing Then
            Exit Sub
        End If

        If chk2.Checked Then
            GlobalWeld.weldD2.respInactive = True
            grb2.Visible = False
            UpdateCalcWeld()
        Else
            GlobalWeld.weldD2.respInactive = False
            grb2.Visible = True
            UpdateCalcWeld()
        End If

    End Sub

    Private Sub chkWeldAFW_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkWeldBFW_CheckedChanged(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Applies the recommended fillet size: a = t times the weld A factor from the steel weld
    ''' setup, so t = 10 with a factor of 0.7 gives 7.0. It uses the stored weldD1.t, then shows the
    ''' result in txt14 and recalculates; the value does not pass through txt14_Validated.
    ''' </summary>
    Private Sub btnAFw_Click(sender As Object, e As EventArgs) Handles btnAFw.Click
        If Initializing Then
            Exit Sub
        End If
        GlobalWeld.weldD1.aFW = GlobalWeld.weldD1.t * GlobalSetupSteelWeld.SetupWeld.weldA_aFactor
        txt14.Text = Format(GlobalWeld.weldD1.aFW, "#0.0")
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Applies recommended partial penetration sizes from t: with t = 12 and factors 0.5 and 0.25,
    ''' s = 6.0 and z = 3.0. Both are written to weldD1 before the boxes are updated, and they
    ''' bypass the s and z limits checked in txt15_Validated and txt16_Validated.
    ''' </summary>
    Private Sub btnAPP_Click(sender As Object, e As EventArgs) Handles btnAPP.Click
        GlobalWeld.weldD1.s = GlobalWeld.weldD1.t * GlobalSetupSteelWeld.SetupWeld.weldA_sFactor
        GlobalWeld.weldD1.z = GlobalWeld.weldD1.t * GlobalSetupSteelWeld.SetupWeld.weldA_zFactor
        txt15.Text = Format(GlobalWeld.weldD1.s, "#0.0")
        txt16.Text = Format(GlobalWeld.weldD1.z, "#0.0")
        UpdateCalcWeld()
    End Sub

    Private Sub chkWeldBPP_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Weld B's recommended fillet size, from weldD2.t and the weld B factor, shown in txt24.
    ''' </summary>
    Private Sub btnBFw_Click(sender As Object, e As EventArgs) Handles btnBFw.Click
        If Initializing Then
            Exit Sub
        End If
        GlobalWeld.weldD2.aFW = GlobalWeld.weldD2.t * GlobalSetupSteelWeld.SetupWeld.weldB_aFactor
        txt24.Text = Format(GlobalWeld.weldD2.aFW, "#0.0")
        UpdateCalcWeld()
    End Sub

    ''' <summary>
    ''' Weld B's recommended s and z, from weldD2.t and the weld B factors, shown in txt25 and txt26
    ''' without the Validated limits.
    ''' </summary>
    Private Sub btnBPP_Click(sender As Object, e As EventArgs) Handles btnBPP.Click
        GlobalWeld.weldD2.s = GlobalWeld.weldD2.t * GlobalSetupSteelWeld.SetupWeld.weldB_sFactor
        GlobalWeld.weldD2.z = GlobalWeld.weldD2.t * GlobalSetupSteelWeld.SetupWeld.weldB_zFactor
        txt25.Text = Format(GlobalWeld.weldD2.s, "#0.0")
        txt26.Text = Format(GlobalWeld.weldD2.z, "#0.0")
        UpdateCalcWeld()
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
