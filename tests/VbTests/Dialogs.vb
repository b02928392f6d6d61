Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Runs an action that opens modal windows (message boxes, the login dialog) and closes each one
''' once it is up, as a person would, or answers it. The main window (the MDI container) is left open.
''' </summary>
Public Module Dialogs
    ''' <summary>
    ''' Gives the windows that opened during the action; message boxes as their texts. Each is
    ''' closed, or handed to answer where one is given.
    ''' </summary>
    Public Function ClosedDuring(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Except(before).Where(Function(w) w.Visible AndAlso Not w.IsMdiContainer).ToList()
                                       Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       seen.Add(If(text Is Nothing, f.GetType().Name, CStr(text.GetValue(f))))
                                       If answer Is Nothing Then f.Close() Else answer(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return seen
    End Function
End Module
