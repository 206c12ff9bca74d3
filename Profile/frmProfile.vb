Imports Globals

''' <summary>
''' The section dialog: the steel sections in a grid that can be edited and added to. OK stores the
''' rows in ProfListSteel and makes the current row Prof; Cancel changes nothing here, and the
''' caller restores its backup.
''' </summary>
Public Class frmProfile

    Sub New()
        InitializeComponent()
        colGrade.Items.AddRange(GlobalMaterial.MatSteelData.Keys.ToArray())
        For Each p In GlobalProfile.ProfListSteel
            dgvProfile.Rows.Add(p.Id, p.Name, p.Grade, p.h, p.b, p.tw, p.tf1, p.respCopehole)
        Next
    End Sub

    ''' <summary>
    ''' A row with a size or Id that is no number, or with no grade, keeps the dialog open with a
    ''' message, and the list as it was. Only a good list makes OK the dialog's result: Mono
    ''' closes a modal dialog once its result is set, even when it is set back to None.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim sections As New List(Of GlobalProfile.sProfile)
        Try
            For Each r As DataGridViewRow In dgvProfile.Rows
                If r.IsNewRow Then Continue For
                Dim p As New GlobalProfile.sProfile With {.Id = convertDecimal(r.Cells(0).Value), .Name = r.Cells(1).Value,
                    .Grade = GlobalMaterial.MatSteelData(r.Cells(2).Value).Name, .h = convertDecimal(r.Cells(3).Value), .b = convertDecimal(r.Cells(4).Value),
                    .tw = convertDecimal(r.Cells(5).Value), .tf1 = convertDecimal(r.Cells(6).Value), .respCopehole = r.Cells(7).Value}
                p.NameMat = p.Name & " - " & p.Grade
                sections.Add(p)
            Next
        Catch ex As Exception
            MsgBox(" Each section needs an Id, a grade and its sizes as numbers ")
            Exit Sub
        End Try
        GlobalProfile.ProfListSteel.Clear()
        GlobalProfile.ProfListSteel.AddRange(sections)
        GlobalProfile.Prof = sections(Math.Min(dgvProfile.CurrentRow.Index, sections.Count - 1))
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
