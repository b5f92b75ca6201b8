<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'How the tests work the windows: a click as the mouse gives it, and answers to message boxes.
Public MustInherit Class Ui
    Implements IDisposable

    Private Shared ReadOnly Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    'Raises c's mouse event (OnMouseDown, OnMouseMove, ...) with the left button at x, y.
    Protected Shared Sub Mouse(ByVal c As Control, ByVal name As String, ByVal x As Integer, Optional ByVal y As Integer = 1)
        GetType(Control).GetMethod(name, Hidden).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    'Click, then MouseClick at x, as a left click raises them.
    Protected Shared Sub Click(ByVal c As Control, Optional ByVal x As Integer = 1)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(c, {EventArgs.Empty})
        Mouse(c, "OnMouseClick", x)
    End Sub

    'Runs act, closing every message box that it opens; gives their titles in order.
    Protected Shared Function AnswerBoxes(ByVal act As Action) As List(Of String)
        Dim titles As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In OpenForms()
                                       If f.GetType().Name = "MessageBoxForm" Then titles.Add(f.Text) : f.Close()
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return titles
    End Function

    Protected Shared Function OpenForms() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In OpenForms()
            f.Dispose()
        Next
    End Sub
End Class
