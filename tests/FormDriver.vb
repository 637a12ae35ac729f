''' <summary>
''' Drives the forms as a user's mouse would, by raising the protected On... methods that the
''' controls raise their events from.
''' </summary>
Module FormDriver

    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(target)
    End Function

    ''' <summary>
    ''' Clicks a menu button that opens a form of type T with ShowDialog, runs act on that form
    ''' once it is open, and returns when the dialog has closed. The form is closed in any case, and
    ''' what act throws is thrown here.
    ''' </summary>
    Sub OpenFromMenu(Of T As Form)(ByVal button As Button, ByVal act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                      If f Is Nothing Then Return
                      RemoveHandler Application.Idle, handler
                      Try
                          act(f)
                      Catch ex As Exception
                          failure = ex
                      Finally
                          f.Close()
                      End Try
                  End Sub
        AddHandler Application.Idle, handler
        Raise(button, "OnClick", EventArgs.Empty)
        If failure IsNot Nothing Then Throw failure
    End Sub
End Module
