Imports Globals
''' <summary>
''' Binds the shared weld record GlobalWeld.weldDF to this panel's controls. The constructor copies
''' weldDF into the controls through WriteInput while Initializing is set, then calls UpdateCalcWeld
''' once. Afterwards each edit writes one field back to weldDF and calls UpdateCalcWeld, which runs
''' calcWeldDetailFatigue, repaints every open form and shows the root gap. Edits come from the
''' material choice, the thickness, Sig, s, z, the recommended-proportions button and the simplified
''' check box. Text boxes commit only on Validated, after range checks, and Enter and the arrow keys
''' move focus through the fields in a fixed loop.
''' </summary>
Public Class frmWeldFatigue
    ''' <summary>
    ''' True while the constructor fills the controls. The change handlers that test it return
    ''' early, so loading values does not write them back into weldDF or start a recalculation.
    ''' </summary>
    Private Initializing As Boolean
    Public box As Form

    Public Sub New()
        ' https://learn.microsoft.com/en-us/dotnet/visual-basic/developing-apps/programming/computer-resources/how-to-prevent-events-from-firing-in-the-code
        Initializing = True


        'https://stackoverflow.com/questions/66051/what-should-i-call-to-prevent-executing-the-body-of-a-constructor
        Initializing = True
        InitializeComponent()
        ' Must run while Initializing is True, because setting nudT.Value and
        ' ChkWeldAsimpl.Checked here raises their change events, which would otherwise copy the
        ' same values back and recalculate.
        WriteInput()

        ' Computed once here so that lbl_r shows the root gap before any edit.
        UpdateCalcWeld()

        lbl_fuk.Text = "fuk = " & Format(GlobalWeld.weldDF.fuk, "#0")
        Initializing = False
    End Sub

    Private Sub txt12_TextChanged(sender As Object, e As EventArgs) Handles txt12.TextChanged

    End Sub

    Private Sub frmWeldFatigue_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fills every control from weldDF and the weld setup and recomputes nothing.
    ''' </summary>
    Sub WriteInput()

        ' Clearing the source first lets the list be bound again. The dictionary keys serve as
        ' both the shown text and the value, so SelectedValue is matched against the material
        ' name.
        cboMatA.DataSource = Nothing
        cboMatA.DataSource = New BindingSource(GlobalMaterial.MatSteelData, Nothing)
        cboMatA.DisplayMember = "Key"
        cboMatA.ValueMember = "Key"
        cboMatA.SelectedValue = GlobalWeld.weldDF.Mat.MatData.Name

        lbl_fuk.Text = "fuk = " & Format(GlobalWeld.weldDF.fuk, "#0") & " MPa"

        txt10.Text = GlobalWeld.weldDF.id

        ' nudT accepts 6 to 50, and a stored t outside that range makes this assignment throw
        ' ArgumentOutOfRangeException.
        nudT.Value = GlobalWeld.weldDF.t
        txt12.Text = Format(GlobalWeld.weldDF.Sig, "#0.0")
        txt13.Text = Format(GlobalWeld.weldDF.s, "#0.0")
        txt14.Text = Format(GlobalWeld.weldDF.z, "#0.0")


        Dim s As String
        ' The caption shows the setup factors that btnAPP_Click multiplies by t.
        s = " s = " & Format(GlobalSetupSteelWeld.SetupWeld.weldA_sFactor, "#0.00") & "  ;"

        s = s & "z = " & Format(GlobalSetupSteelWeld.SetupWeld.weldA_zFactor, "#0.00")
        btnAPP.Text = s

        If GlobalWeld.weldDF.respSimplified = True Then
            ChkWeldAsimpl.Checked = True
        Else
            ChkWeldAsimpl.Checked = False
        End If

        ' In demo mode the material stays fixed at the stored one.
        If GlobalMain.Main.Demo Then
            cboMatA.Enabled = False
        End If


    End Sub

    Private Sub txt13_TextChanged(sender As Object, e As EventArgs) Handles txt13.TextChanged

    End Sub

    Private Sub txt11_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shared by every handler that changes weldDF.
    ''' </summary>
    Sub UpdateCalcWeld()


        calcWeldDetailFatigue()

        ' Every open form is repainted, not only this one, so any other view of weldDF shows the
        ' new results.
        For Each frm As Form In Application.OpenForms
            frm.Refresh()
        Next

        lbl_r.Text = "2a (root gap) = " & Format(GlobalWeld.weldDF.root, "#0.0")

    End Sub

    ''' <summary>
    ''' Sig must be zero or more. On a bad entry a message is shown, focus returns to the box and
    ''' weldDF.Sig keeps its old value.
    ''' </summary>
    Private Sub txt12_Validated(sender As Object, e As EventArgs) Handles txt12.Validated
        Dim box As TextBox
        Dim value As Single

        box = txt12

        Try
            value = CSng(convertDecimal(box.Text))

            If value < 0 Then
                MsgBox(" Sig >= 0 ")
                box.Focus()
                Exit Sub
            End If

            ' Rounding to one decimal and reading the text back makes the stored value equal the
            ' shown one, so 12.34 becomes 12.3.
            box.Text = Format(value, "#0.0")
            value = CSng(box.Text)
        Catch ex As Exception
            MsgBox(" You Must Enter a numeric number ")
            box.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldDF.Sig = value
        UpdateCalcWeld()
    End Sub

    Private Sub cboMatA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMatA.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user selection, not by setting SelectedValue in
    ''' WriteInput.
    ''' </summary>
    Private Sub cboMatA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboMatA.SelectionChangeCommitted
        If Initializing = True Then Exit Sub

        ' Looks up the material by its key, the same string used as ValueMember.
        GlobalWeld.weldDF.Mat.MatData = GlobalMaterial.MatSteelData(CStr(cboMatA.SelectedValue))
        UpdateCalcWeld()
        ' Updated after the recalculation, so the label shows weldDF.fuk as it stands once the new
        ' material is set.
        lbl_fuk.Text = "fuk = " & Format(GlobalWeld.weldDF.fuk, "#0") & " MPa"
    End Sub

    ''' <summary>
    ''' s is held between 1 and t/2. An out-of-range entry is replaced in the box by the nearest
    ''' limit, but weldDF.s stays unchanged until the box validates again; with t = 10, entering 6
    ''' shows 5.
    ''' </summary>
    Private Sub txt13_Validated(sender As Object, e As EventArgs) Handles txt13.Validated
        Dim box As TextBox
        Dim value As Single

        box = txt13

        Try
            value = CSng(convertDecimal(box.Text))

            If value < 1 Then
                MessageBox.Show(" s >= 1mm", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Me.txt13.Text = CStr(1)
                box.Focus()
                Exit Sub
            End If
            If value > (GlobalWeld.weldDF.t / 2) Then

                MessageBox.Show(" s <= t/2 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

                Me.txt13.Text = CStr(GlobalWeld.weldDF.t / 2)
                box.Focus()
                Exit Sub
            End If

            box.Text = Format(value, "#0.0")
            value = CSng(box.Text)
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            box.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldDF.s = value
        UpdateCalcWeld()
    End Sub

    Private Sub txt14_TextChanged(sender As Object, e As EventArgs) Handles txt14.TextChanged

    End Sub
    ''' <summary>
    ''' z is held between 0 and twice the stored s, in the same way as txt13. With s = 4, entering 9
    ''' puts 8 in the box and leaves weldDF.z unchanged.
    ''' </summary>
    Private Sub txt14_Validated(sender As Object, e As EventArgs) Handles txt14.Validated
        Dim box As TextBox
        Dim value As Single

        box = txt14

        Try
            value = CSng(convertDecimal(box.Text))

            If value < 0 Then
                MessageBox.Show(" z >= 0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Me.txt14.Text = CStr(0)
                box.Focus()
                Exit Sub
            End If
            If value > (2 * GlobalWeld.weldDF.s) Then

                MessageBox.Show(" z <= 2*s ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

                Me.txt14.Text = CStr(2 * GlobalWeld.weldDF.s)
                box.Focus()
                Exit Sub
            End If
            box.Text = Format(value, "#0.0")
            value = CSng(box.Text)
        Catch ex As Exception
            MessageBox.Show(" You Must Enter a numeric number ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            box.Focus()
            Exit Sub
        End Try

        GlobalWeld.weldDF.z = value
        UpdateCalcWeld()

    End Sub

    Private Sub txt11_KeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down
                e.SuppressKeyPress = True
                txt12.Focus()

            Case Keys.Up
                cboMatA.Focus()
        End Select
    End Sub
    Private Sub txt12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt12.KeyPress


    End Sub

    ''' <summary>
    ''' Enter and Down move forward and Up moves back. SuppressKeyPress keeps Enter from reaching
    ''' the box as a keystroke. The loop runs txt12, txt13, txt14, txt10, cboMatA.
    ''' </summary>
    Private Sub txt12_KeyDown(sender As Object, e As KeyEventArgs) Handles txt12.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down
                e.SuppressKeyPress = True
                txt13.Focus()

            Case Keys.Up
                nudT.Focus()
        End Select
    End Sub

    Private Sub txt13_KeyDown(sender As Object, e As KeyEventArgs) Handles txt13.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down
                e.SuppressKeyPress = True
                txt14.Focus()

            Case Keys.Up
                txt12.Focus()
        End Select
    End Sub

    Private Sub txt14_KeyDown(sender As Object, e As KeyEventArgs) Handles txt14.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down
                e.SuppressKeyPress = True
                txt10.Focus()


            Case Keys.Up
                txt13.Focus()
        End Select
    End Sub

    Private Sub grb1_Enter(sender As Object, e As EventArgs) Handles grb1.Enter

    End Sub

    Private Sub txt10_TextChanged(sender As Object, e As EventArgs) Handles txt10.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike the other boxes, Enter is not suppressed here before focus moves to cboMatA.
    ''' </summary>
    Private Sub txt10_KeyDown(sender As Object, e As KeyEventArgs) Handles txt10.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down

                cboMatA.Focus()


            Case Keys.Up
                txt14.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Sets s and z to the setup fractions of t; for example, t = 20 with an s factor of 0.3 gives
    ''' s = 6.0. The values go straight into weldDF and the boxes, so the range checks in the
    ''' Validated handlers do not run.
    ''' </summary>
    Private Sub btnAPP_Click(sender As Object, e As EventArgs) Handles btnAPP.Click

        GlobalWeld.weldDF.s = GlobalWeld.weldDF.t * GlobalSetupSteelWeld.SetupWeld.weldA_sFactor
        GlobalWeld.weldDF.z = GlobalWeld.weldDF.t * GlobalSetupSteelWeld.SetupWeld.weldA_zFactor


        txt13.Text = Format(GlobalWeld.weldDF.s, "#0.0")
        txt14.Text = Format(GlobalWeld.weldDF.z, "#0.0")

        UpdateCalcWeld()

    End Sub

    ''' <summary>
    ''' Copies the check state into weldDF.respSimplified and recalculates. It is skipped during
    ''' construction, when WriteInput sets the box.
    ''' </summary>
    Private Sub ChkWeldAsimpl_CheckedChanged(sender As Object, e As EventArgs) Handles ChkWeldAsimpl.CheckedChanged

        If Initializing = True Then Exit Sub
        If ChkWeldAsimpl.Checked Then
            GlobalWeld.weldDF.respSimplified = True
        Else
            GlobalWeld.weldDF.respSimplified = False
        End If


        UpdateCalcWeld()
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Stores the whole-number thickness. When s is no longer below t/2, s is pulled down to half a
    ''' millimetre under it, so lowering t to 10 with s = 5 gives s = 4.5, and z is held to 2·s.
    ''' </summary>
    Private Sub nudT_ValueChanged(sender As Object, e As EventArgs) Handles nudT.ValueChanged

        If Initializing = True Then Exit Sub

        GlobalWeld.weldDF.t = Convert.ToInt32(nudT.Value)
        If GlobalWeld.weldDF.t <= 2 * GlobalWeld.weldDF.s Then
            GlobalWeld.weldDF.s = 0.5 * GlobalWeld.weldDF.t - 0.5
            txt13.Text = Format(GlobalWeld.weldDF.s, "#0.0")
            If GlobalWeld.weldDF.z > 2 * GlobalWeld.weldDF.s Then
                GlobalWeld.weldDF.z = 2 * GlobalWeld.weldDF.s
                txt14.Text = Format(GlobalWeld.weldDF.z, "#0.0")
            End If
        End If
        UpdateCalcWeld()
    End Sub


    ''' <summary>
    ''' Enter and Down go on to txt12, and Up goes back to cboMatA.
    ''' </summary>
    Private Sub nudT_KeyDown(sender As Object, e As KeyEventArgs) Handles nudT.KeyDown


        Select Case e.KeyCode

            Case Keys.Enter, Keys.Down
                e.SuppressKeyPress = True

                txt12.Focus()
            Case Keys.Up

                cboMatA.Focus()
        End Select

    End Sub


End Class
