Imports System.ComponentModel
Imports Globals
Imports Helpers

''' <summary>
''' Lets the user edit the shared weld settings held in GlobalSetupSteelWeld.SetupWeld and writes
''' each accepted change straight back into that object. The constructor fills the country combo
''' box, copies the current settings into the controls and draws the groove and gap previews, with
''' the Initializing flag keeping change handlers from writing while it does so. After that, text
''' boxes store their value when Validated fires, and check boxes and up-down controls store theirs
''' on each change. Groove and gap edits redraw the previews. Choosing a country copies that code's
''' material factors and reloads every control through WriteInput, and Button1 persists the current
''' settings through SaveSetupWeld.
''' </summary>
Public Class frmSetupWeld


    ''' <summary>
    ''' Stays True until the constructor has filled every control. The CheckedChanged, ValueChanged
    ''' and SelectionChangeCommitted handlers exit while it is set, so loading values into the
    ''' controls does not write them back into SetupWeld.
    ''' </summary>
    Private Initializing As Boolean = True


    ''' <summary>
    ''' The order matters. InitializeComponent creates the controls and the image list. writecboWeld
    ''' needs both. WriteInput raises change events that Initializing suppresses. DrawWeld runs last
    ''' so the previews are drawn at the final picture box sizes.
    ''' </summary>
    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()
        writecboWeld()
        WriteInput()
        DrawWeld()

        ' Add any initialization after the InitializeComponent() call.
        Initializing = False

    End Sub

    Private Sub frmSetupWeld_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

      

    End Sub

    Public Sub writecboWeld()
        ' The number of flag images sets how many countries are listed. Entry n of SetupSteelData
        ' is paired with flag image n, so SetupSteelData needs at least that many entries, in the
        ' same order as the images.
        Dim strrep(CountryList.Images().Count - 1) As String
        For n = 0 To CountryList.Images().Count() - 1 'loop through the setup data and write supported countries
            strrep(n) = GlobalSetupSteelWeld.SetupSteelData.Values(n).CountryName
        Next

        ' Owner drawing lets cboWeld_MeasureItem and cboWeld_DrawItem place a flag beside each
        ' name. DropDownList stops the user from typing a name that is not a key of
        ' SetupSteelData.
        cboWeld.DrawMode = DrawMode.OwnerDrawVariable
        cboWeld.DropDownStyle = ComboBoxStyle.DropDownList
        ' The box is sized from the flag size. With 16-pixel images, for example, it is 16 + 130 =
        ' 146 pixels wide, and each item is 16 × 1.2 = 19.2, stored as 19 pixels high.
        cboWeld.Width = CountryList.ImageSize.Width + 130
        cboWeld.MaxDropDownItems = CountryList.Images().Count()
        cboWeld.ItemHeight = CountryList.ImageSize.Height * 1.2
        ' The old source is cleared before the members are set, and the new BindingSource is bound
        ' only after them, so the binding is rebuilt once with the final settings.
        cboWeld.DataSource = Nothing
        cboWeld.DisplayMember = "Key"
        cboWeld.ValueMember = "Key"
        cboWeld.DataSource = New BindingSource(strrep, Nothing)
        ' Selects the stored country by its name. cboWeld_SelectionChangeCommitted later uses the
        ' selected value as the key into SetupSteelData, so the listed names must match its keys.
        cboWeld.SelectedItem = GlobalSetupSteelWeld.SetupWeld.CountryName

    End Sub

    ''' <summary>
    ''' Copies SetupWeld into the controls and is called again after every country change. Each
    ''' up-down value must lie between that control's Minimum and Maximum, or the assignment throws.
    ''' </summary>
    Public Sub WriteInput()

        ' The title bar shows the active country.
        Me.Text = GlobalSetupSteelWeld.SetupWeld.CountryName

        txtgm0.Text = Format(GlobalSetupSteelWeld.SetupWeld.gm0, "#0.00")
        txtgm2.Text = Format(GlobalSetupSteelWeld.SetupWeld.gm2, "#0.00")
        ' Only a country whose name contains "User" lets gm0 and gm2 be typed in. For any other
        ' country the boxes are disabled and show that code's values.
        If GlobalSetupSteelWeld.SetupWeld.CountryName.Contains("User") Then
            txtgm0.Enabled = True
            txtgm2.Enabled = True
        Else
            txtgm0.Enabled = False
            txtgm2.Enabled = False
        End If

        ' The betaw box and its label are shown only when the user has chosen to enter betaw. The
        ' stored value is still written into the box, so it reappears when the option is switched
        ' back on.
        If GlobalSetupSteelWeld.SetupWeld.respbetaweld Then
            chkBetaw.Checked = True
            lblbetaw.Visible = True
            txtbetaw.Visible = True
        Else
            chkBetaw.Checked = False
            lblbetaw.Visible = False
            txtbetaw.Visible = False
        End If
        ' "#0.00" always gives two decimals; for example 1 shows as "1.00" and 0.85 as "0.85".
        txtbetaw.Text = Format(GlobalSetupSteelWeld.SetupWeld.betaweld, "#0.00")


        If GlobalSetupSteelWeld.SetupWeld.resplongweld Then
            chkLongWeld.Checked = True
        Else
            chkLongWeld.Checked = False
        End If
        ' Angles are shown as whole numbers ("#0") and gaps with one decimal ("#0.0"); for example
        ' 45.4 shows as "45" and a gap of 2 as "2.0".
        txtweldA_Groove.Text = Format(GlobalSetupSteelWeld.SetupWeld.weldA_Grooveangle, "#0")
        txtweldB_Groove.Text = Format(GlobalSetupSteelWeld.SetupWeld.weldB_Grooveangle, "#0")
        txtweldA_Gap.Text = Format(GlobalSetupSteelWeld.SetupWeld.weldA_Gap, "#0.0")
        txtweldB_Gap.Text = Format(GlobalSetupSteelWeld.SetupWeld.weldB_Gap, "#0.0")
        nudweldA_s.Value = GlobalSetupSteelWeld.SetupWeld.weldA_sFactor
        nudweldA_z.Value = GlobalSetupSteelWeld.SetupWeld.weldA_zFactor
        nudweldA_a.Value = GlobalSetupSteelWeld.SetupWeld.weldA_aFactor
        nudweldB_s.Value = GlobalSetupSteelWeld.SetupWeld.weldB_sFactor
        nudweldB_z.Value = GlobalSetupSteelWeld.SetupWeld.weldB_zFactor
        nudweldB_a.Value = GlobalSetupSteelWeld.SetupWeld.weldB_aFactor
    End Sub


    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub rbtnCC1_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub rbtnCC2_CheckedChanged(sender As System.Object, e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Builds both preview bitmaps afresh at the current picture box sizes and hands each one, with
    ''' its Graphics, to a cDrawWeld instance. It is called after each accepted groove or gap edit
    ''' so the previews follow the settings.
    ''' </summary>
    Public Sub DrawWeld()

        Dim pic = New Bitmap(picGroove.Width, picGroove.Height)     ' Create a Bitmap.
        Dim gr As Graphics = Graphics.FromImage(pic)       ' Make a Graphics object to draw.
        gr.Clear(Color.White)                              ' Clear the Background.
        ' Anti-aliasing is turned on only for the groove drawing. The gap drawing below uses the
        ' default mode.
        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Sets the shared GlobalWritePrint.FontSize, which other code may also read, before it is
        ' passed to the drawing object.
        GlobalWritePrint.FontSize = 8
        Dim oOBJDrawCon As New cDrawWeld(pic, GlobalWritePrint.FontSize, gr)
        oOBJDrawCon.DrawWeldGroove()
        ' The Graphics is disposed once drawing is done. The bitmap itself stays alive as the
        ' picture box image.
        gr.Dispose()
        ' The old bitmap is disposed and the image cleared first, and then set to the new bitmap, so
        ' the control repaints with it.
        picGroove.Image?.Dispose()
        picGroove.Image = Nothing
        picGroove.Image = pic

        Dim pic2 = New Bitmap(picGap.Width, picGap.Height)   ' Create a Bitmap.
        Dim gr2 As Graphics = Graphics.FromImage(pic2)       ' Make a Graphics object to draw.
        gr2.Clear(Color.White)                              ' Clear the Background.
        GlobalWritePrint.FontSize = 8
        Dim oOBJDrawCon2 As New cDrawWeld(pic2, GlobalWritePrint.FontSize, gr2)
        oOBJDrawCon2.DrawWeldGap()
        gr2.Dispose()
        picGap.Image?.Dispose()
        picGap.Image = Nothing
        picGap.Image = pic2
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub txtDefLimitRoof_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub txtDefLimitWall_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ToolTip1_Popup(sender As System.Object, e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub txtAlfa_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub TabPage1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btmOk_Click(sender As System.Object, e As System.EventArgs) Handles btmOk.Click

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub cboMat_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub grpCon_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub cboWeld_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub txtgm2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtgm2.TextChanged

    End Sub

    Private Sub txtweldA_Gap_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtweldA_Gap.TextChanged

    End Sub


    ''' <summary>
    ''' Accepts only angles from 35 to 60. A value out of range brings up a message, puts the
    ''' nearest limit in the box and sends focus back to it, and SetupWeld and the preview stay as
    ''' they were. The limit reaches SetupWeld when the box is validated again. For example, 70
    ''' shows as 60, while 42.6 is accepted and stored as "43".
    ''' </summary>
    Private Sub txtweldA_Groove_Validated(sender As Object, e As EventArgs) Handles txtweldA_Groove.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            ' convertDecimal turns the text into a number. Any exception it throws goes to the
            ' Catch below, which asks for a number and returns focus without storing anything.
            wert = convertDecimal(Text.Text)
            If wert < 35 Then
                MessageBox.Show(" angle >= 35 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 35

                Text.Focus()
                Exit Sub
            End If
            If wert > 60 Then
                MessageBox.Show(" angle <= 60 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 60

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0")
            ' The formatted text, already rounded to a whole degree, is what gets stored, so the
            ' setting matches what the box shows.
            GlobalSetupSteelWeld.SetupWeld.weldA_Grooveangle = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
        DrawWeld()
    End Sub

    Private Sub txtweldB_Groove_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtweldB_Groove.TextChanged

    End Sub

    ''' <summary>
    ''' Works the same way as the Weld A groove handler, but for Weld B, with the same 35 to 60
    ''' range, clamping and redraw.
    ''' </summary>
    Private Sub txtweldB_Groove_Validated(sender As Object, e As EventArgs) Handles txtweldB_Groove.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)

            If wert < 35 Then
                MessageBox.Show(" angle >= 35 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 35

                Text.Focus()
                Exit Sub
            End If
            If wert > 60 Then
                MessageBox.Show(" angle <= 60 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 60

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0")
            GlobalSetupSteelWeld.SetupWeld.weldB_Grooveangle = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
        DrawWeld()
    End Sub

    ''' <summary>
    ''' Keeps gm2 between 0.5 and 2.0 and stores it rounded to two decimals; for example 1.255 is
    ''' stored from the text "1.26" or "1.25", whichever Format gives. No redraw follows, because
    ''' the previews show only the groove and the gap.
    ''' </summary>
    Private Sub txtgm2_Validated(sender As Object, e As EventArgs) Handles txtgm2.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)

            If wert < 0.5 Then
                MessageBox.Show(" gm2 >= 0.5 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 0.5

                Text.Focus()
                Exit Sub
            End If
            If wert > 2 Then
                MessageBox.Show(" gm2 <= 2.0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 2

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0.00")
            GlobalSetupSteelWeld.SetupWeld.gm2 = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try

    End Sub

    Private Sub txtweldA_Groove_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtweldA_Groove.TextChanged

    End Sub

    ''' <summary>
    ''' Stores whether the user enters betaw and shows or hides its input to match. The betaw value
    ''' itself is changed only by txtbetaw_Validated.
    ''' </summary>
    Private Sub chkBetaw_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBetaw.CheckedChanged
        If Initializing Then Exit Sub
        If chkBetaw.Checked Then
            GlobalSetupSteelWeld.SetupWeld.respbetaweld = True
            lblbetaw.Visible = True
            txtbetaw.Visible = True
        Else
            GlobalSetupSteelWeld.SetupWeld.respbetaweld = False
            lblbetaw.Visible = False
            txtbetaw.Visible = False
        End If

    End Sub

    Private Sub btnInfoKol_Click(sender As System.Object, e As System.EventArgs)
        Dim frminfo As frmInfoScrew = New frmInfoScrew
        frminfo.Show()
    End Sub

    Private Sub txtbetaw_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbetaw.TextChanged
    End Sub

    ''' <summary>
    ''' Values below 0.5 or above 2.0 bring up a message and are left in the box. The focus goes
    ''' back to the box, and the stored betaweld keeps its previous value. A value in range is
    ''' rounded to two decimals before it is stored.
    ''' </summary>
    Private Sub txtbetaw_Validated(sender As Object, e As EventArgs) Handles txtbetaw.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)

            If wert < 0.5 Or wert > 2.0 Then
                MsgBox(" 0.8 <= betaw <= 1.2 ")

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0.00")
            GlobalSetupSteelWeld.SetupWeld.betaweld = Text.Text

        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
    End Sub

    Private Sub cboWeld_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Accepts Weld A gaps from 0 to 5, shown and stored with one decimal. For example, 2.34
    ''' becomes "2.3", and -1 brings up a message and shows 0 without storing it. Only an accepted
    ''' value redraws the previews.
    ''' </summary>
    Private Sub txtweldA_Gap_Validated(sender As Object, e As EventArgs) Handles txtweldA_Gap.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)
            If wert < 0 Then
                MessageBox.Show(" gap >= 0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 0

                Text.Focus()
                Exit Sub
            End If
            If wert > 5 Then
                MessageBox.Show(" gap <= 5 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 5

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0.0")
            GlobalSetupSteelWeld.SetupWeld.weldA_Gap = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
        DrawWeld()
    End Sub

    ''' <summary>
    ''' Up, Down and Enter move focus to the Weld B angle. Leaving this box raises its Validated
    ''' event, so the typed value is checked and stored on the way.
    ''' </summary>
    Private Sub txtweldA_Groove_KeyDown(sender As Object, e As KeyEventArgs) Handles txtweldA_Groove.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtweldB_Groove.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Works as the reverse of the Weld A handler: the same keys send focus back to the Weld A
    ''' angle and validate this box.
    ''' </summary>
    Private Sub txtweldB_Groove_KeyDown(sender As Object, e As KeyEventArgs) Handles txtweldB_Groove.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtweldA_Groove.Focus()
        End Select

    End Sub

    Private Sub GroupBox4_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub txtweldB_Gap_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtweldB_Gap.TextChanged

    End Sub

    ''' <summary>
    ''' Same rules as the Weld A gap handler, 0 to 5 with one decimal, applied to Weld B's gap,
    ''' followed by a redraw.
    ''' </summary>
    Private Sub txtweldB_Gap_Validated(sender As Object, e As EventArgs) Handles txtweldB_Gap.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)
            If wert < 0 Then
                MessageBox.Show(" gap >= 0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 0

                Text.Focus()
                Exit Sub
            End If
            If wert > 5 Then
                MessageBox.Show(" gap <= 5 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 5

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0.0")
            GlobalSetupSteelWeld.SetupWeld.weldB_Gap = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
        DrawWeld()
    End Sub

    ''' <summary>
    ''' Up, Down and Enter move focus between the two gap boxes, so both can be checked without the
    ''' mouse.
    ''' </summary>
    Private Sub txtweldA_gap_KeyDown(sender As Object, e As KeyEventArgs) Handles txtweldA_Gap.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtweldB_Gap.Focus()
        End Select
    End Sub

    Private Sub txtweldB_Gap_KeyDown(sender As Object, e As KeyEventArgs) Handles txtweldB_Gap.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtweldA_Gap.Focus()
        End Select

    End Sub

    Private Sub txtgm0_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtgm0.TextChanged

    End Sub

    ''' <summary>
    ''' Same 0.5 to 2.0 range and two-decimal storage as gm2, applied to gm0. The box is enabled
    ''' only for a "User" country, so this runs only when that country is selected.
    ''' </summary>
    Private Sub txtgm0_Validated(sender As Object, e As EventArgs) Handles txtgm0.Validated
        Dim Text As TextBox = CType(sender, TextBox)
        Try
            Dim wert As Single
            wert = convertDecimal(Text.Text)

            If wert < 0.5 Then
                MessageBox.Show(" gm0 >= 0.5 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 0.5

                Text.Focus()
                Exit Sub
            End If
            If wert > 2 Then
                MessageBox.Show(" gm0 <= 2.0 ", "Weld", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Text.Text = 2

                Text.Focus()
                Exit Sub
            End If
            Text.Text = Format(wert, "#0.00")
            GlobalSetupSteelWeld.SetupWeld.gm0 = Text.Text
        Catch ex As Exception
            MsgBox(" You Must Enter a positive number ")
            Text.Focus()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus between gm0 and gm2 so that each value is validated when the user leaves its
    ''' box.
    ''' </summary>
    Private Sub txtgm0_KeyDown(sender As Object, e As KeyEventArgs) Handles txtgm0.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtgm2.Focus()
        End Select
    End Sub

    Private Sub txtgm2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtgm2.KeyDown
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down, Keys.Enter
                txtgm0.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Persists the current SetupWeld as the default settings. Every edit has already been written
    ''' into SetupWeld as it was accepted, and neither the OK handler nor the Cancel handler writes
    ''' anything, so the defaults saved here are exactly what the dialog shows.
    ''' </summary>
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        GlobalSetupSteelWeld.SaveSetupWeld()

    End Sub

    ''' <summary>
    ''' The up-down controls keep their values within their own limits, so each value is copied into
    ''' SetupWeld as it stands. The same holds for the five handlers below.
    ''' </summary>
    Private Sub nudweldA_s_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldA_s.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldA_sFactor = nudweldA_s.Value
    End Sub

    Private Sub nudweldA_z_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldA_z.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldA_zFactor = nudweldA_z.Value
    End Sub

    Private Sub nudweldA_a_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldA_a.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldA_aFactor = nudweldA_a.Value
    End Sub

    Private Sub nudweldB_s_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldB_s.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldB_sFactor = nudweldB_s.Value
    End Sub

    Private Sub nudweldB_z_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldB_z.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldB_zFactor = nudweldB_z.Value
    End Sub
    Private Sub nudweldb_a_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudweldB_a.ValueChanged
        If Initializing Then Exit Sub
        GlobalSetupSteelWeld.SetupWeld.weldB_aFactor = nudweldB_a.Value
    End Sub

    Private Sub rbtn0_ClientSizeChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the long-weld information window without blocking this dialog.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim frminfo As frmInfoWeldLongWeld = New frmInfoWeldLongWeld
        frminfo.Show()
    End Sub

    ''' <summary>
    ''' Stores whether the long-weld reduction is applied. While Initializing is set, the stored
    ''' flag stays as WriteInput found it.
    ''' </summary>
    Private Sub chkLongWeld_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLongWeld.CheckedChanged
        If Initializing Then Exit Sub
        If chkLongWeld.Checked Then
            GlobalSetupSteelWeld.SetupWeld.resplongweld = True
        Else
            GlobalSetupSteelWeld.SetupWeld.resplongweld = False
        End If

    End Sub

    Private Sub cboWeld_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles cboWeld.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs only for a choice the user makes, not when writecboWeld sets SelectedItem, and it uses
    ''' the selected name as the key into SetupSteelData. For a "User" country, the gm0 and gm2
    ''' already in SetupWeld are kept so typed factors survive; any other country overwrites them
    ''' with that code's values. WriteInput then refreshes the title, the factor boxes and their
    ''' enabled state.
    ''' </summary>
    Private Sub cboWeld_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboWeld.SelectionChangeCommitted
        If Initializing Then Exit Sub
        Dim country As GlobalSetupSteelWeld.sSetupSteelData                 ' Contains information relating to the chosen weld country
        country = GlobalSetupSteelWeld.SetupSteelData.Item(CStr(cboWeld.SelectedValue))
        GlobalSetupSteelWeld.SetupWeld.CountryName = country.CountryName
        If GlobalSetupSteelWeld.SetupWeld.CountryName.Contains("User") Then
        Else
            GlobalSetupSteelWeld.SetupWeld.gm0 = country.gm0
            GlobalSetupSteelWeld.SetupWeld.gm2 = country.gm2
        End If
        WriteInput()
    End Sub

    ''' <summary>
    ''' Gives each list item the flag's height plus 20 percent; with 16-pixel flags that is 19
    ''' pixels, and the width is 16 × 1.4 = 22 pixels.
    ''' </summary>
    Private Sub cboWeld_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles cboWeld.MeasureItem
        e.ItemHeight = Me.CountryList.ImageSize.Height * 1.2
        e.ItemWidth = Me.CountryList.ImageSize.Width * 1.4
    End Sub

    Private Sub cboWeld_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboWeld.DrawItem

        ' An index below zero is drawn for the empty edit area when nothing is selected, and there
        ' is then no item or flag to draw.
        If e.Index < 0 Then Exit Sub
        Dim rc As Rectangle
        rc = e.Bounds

        Dim n As Integer
        If e.Index >= 0 Then n = e.Index Else n = 0

        ' The highlighted item gets the shared BlueHatch fill with white text; other items get a
        ' white background with black text.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(GlobalWritePrint.BlueHatch, rc)
            ' The text starts 1.4 flag widths from the left edge, 22.4 pixels for a 16-pixel flag,
            ' leaving room for the flag drawn below.
            e.Graphics.DrawString(cboWeld.Items(n).ToString,
                e.Font, Brushes.White, e.Bounds.Left + 1.4 * Me.CountryList.Images(e.Index).Width,
                e.Bounds.Top)
        Else
            e.Graphics.FillRectangle(Brushes.White, rc)
            e.Graphics.DrawString(cboWeld.Items(n).ToString,
                e.Font, Brushes.Black, e.Bounds.Left + 1.4 * Me.CountryList.Images(e.Index).Width,
                e.Bounds.Top)
        End If

        ' The flag is drawn last, at the left edge, moved down by a tenth of its height (2 pixels
        ' for a 16-pixel flag) so it sits centred in the 1.2-times-taller item.
        e.Graphics.DrawImage(CountryList.Images(e.Index), e.Bounds.Left, e.Bounds.Top + CInt(0.1 * Me.CountryList.Images(e.Index).Height))

    End Sub

    Private Sub cboWeld_SizeChanged(sender As Object, e As EventArgs) Handles cboWeld.SizeChanged
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub cboWeld_Invalidated(sender As Object, e As InvalidateEventArgs) Handles cboWeld.Invalidated

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmSetupWeld_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
    End Sub

End Class
