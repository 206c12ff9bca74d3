''' <summary>
''' Edits the shared project's name and identification in place. Each value is written back only
''' when its text box raises Validated, so a change counts once focus leaves the box. Clicking OK
''' moves focus to the button first, which commits the box being edited before the form closes.
''' </summary>
Public Class frmGeneral

    Public m_OriginalImage As Bitmap = Nothing
    Public X0, Y0, X1, Y1 As Integer
    Public SelectingArea As Boolean = False
    Public SelectedImage As Bitmap = Nothing
    Public SelectedGraphics As Graphics = Nothing
    ''' <summary>
    ''' Fills both boxes from p_Nortaza, replacing the designer's placeholder text. It then selects
    ''' the project text so that typing overwrites it.
    ''' </summary>
    Sub New()

        InitializeComponent()

        Me.Text = Globals.GlobalMain.Main.ProgTitle & ": " & Globals.GlobalMain.Main.FileName

        txtProj.Text = Globals.GlobalMain.p_Nortaza.Proj
        txtIdent.Text = Globals.GlobalMain.p_Nortaza.Ident

        txtProj.SelectAll()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub


    Private Sub txtProj_TextChanged(sender As Object, e As EventArgs) Handles txtProj.TextChanged

    End Sub

    ''' <summary>
    ''' Runs after focus leaves the box, either through the key handling below or by clicking
    ''' elsewhere.
    ''' </summary>
    Private Sub txtProj_Validated(sender As Object, e As EventArgs) Handles txtProj.Validated
        Globals.GlobalMain.p_Nortaza.Proj = txtProj.Text

    End Sub

    ''' <summary>
    ''' Enter, Up and Down all move focus to txtIdent, which commits Proj. SuppressKeyPress keeps
    ''' the key from reaching the single-line box.
    ''' </summary>
    Private Sub txtProj_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProj.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                txtIdent.Focus()
            Case Keys.Up
                e.SuppressKeyPress = True
                txtIdent.Focus()
            Case Keys.Down
                e.SuppressKeyPress = True
                txtIdent.Focus()

        End Select

    End Sub

    Private Sub txtIdent_TextChanged(sender As Object, e As EventArgs) Handles txtIdent.TextChanged

    End Sub

    ''' <summary>
    ''' Replaces the designer font with the shared formFont. It goes only two levels deep: btnOK and
    ''' GroupBox4, then the group's labels and text boxes.
    ''' </summary>
    Private Sub frmGeneral_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        For Each c As Control In Me.Controls
            c.Font = Globals.GlobalWritePrint.formFont
            If c.HasChildren Then
                For Each cc In c.Controls
                    cc.Font = Globals.GlobalWritePrint.formFont
                Next
            End If
        Next


    End Sub

    Private Sub txtIdent_Validated(sender As Object, e As EventArgs) Handles txtIdent.Validated

        Globals.GlobalMain.p_Nortaza.Ident = txtIdent.Text

    End Sub

    ''' <summary>
    ''' Mirror of txtProj_KeyDown, so the two boxes form a two-stop focus cycle.
    ''' </summary>
    Private Sub txtIdent_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdent.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                txtProj.Focus()
            Case Keys.Up
                e.SuppressKeyPress = True
                txtProj.Focus()
            Case Keys.Down
                e.SuppressKeyPress = True
                txtProj.Focus()

        End Select


    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub
End Class
