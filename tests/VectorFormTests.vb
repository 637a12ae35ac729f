''' <summary>
''' Drags the heart vector on VectorBox and checks the three lead projections while the left button
''' is held and after it is released.
''' </summary>
Public Class VectorFormTests

    <Test>
    Public Sub TheLeadsProjectTheVectorWhileTheButtonIsHeld()
        Dim menu As New MenuForm
        OpenFromMenu(Of VectorForm)(menu.VectorButton,
            Sub(vf)
                Dim center As Integer = vf.VectorBox.ClientSize.Width \ 2
                Raise(vf.VectorBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, center + 100, center, 0))
                ' A vector 100 px to the right lies along lead I, so II = 100·cos 60° = 50 and III
                ' = 100·cos 120° = -50.
                Assert.That(New Single() {vf.LeadValue(0), vf.LeadValue(1), vf.LeadValue(2)}, [Is].EqualTo(New Single() {100, 50, -50}).Within(0.001))
                Raise(vf.VectorBox, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, center, center + 100, 0))
                Assert.That(vf.LeadValue(0), [Is].EqualTo(0).Within(0.001))
                Assert.That(vf.LeadValue(1), [Is].EqualTo(vf.LeadValue(2)).And.GreaterThan(86))
                Raise(vf.VectorBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, center, center + 100, 0))
                Assert.That(New Single() {vf.LeadValue(0), vf.LeadValue(1), vf.LeadValue(2)}, [Is].EqualTo(New Single() {0, 0, 0}))
            End Sub)
        menu.Dispose()
    End Sub
End Class
