Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests do as a user would: find a control by name, raise an event the way a click or a
''' choice raises it, and answer the modal windows that come up.
''' </summary>
Module UI

    Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Calls a control's protected On... method, as a click or a choice does.</summary>
    Sub Raise(control As Control, method As String)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs act; each message box it brings up is closed, and their texts are returned.
    ''' </summary>
    Function Messages(act As Action) As List(Of String)
        Dim seen As New List(Of String)
        Answer("MessageBoxForm", act, Sub(box)
                                          seen.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                          box.Close()
                                      End Sub)
        Return seen
    End Function

    ''' <summary>
    ''' Runs act; a timer hands each modal window of the named type that it opens to handle, which
    ''' must close it.
    ''' </summary>
    Sub Answer(typeName As String, act As Action, handle As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType().Name = typeName).ToList()
                                       handle(f)
                                   Next
                                   timer.Start()
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
    End Sub

End Module
