''' <summary>
''' Checks the menu form by raising its protected event methods: hovering each button shows its
''' description and moving over the form clears it, the exit button leaves the shown menu disposed,
''' and the about dialog shows its title and version and closes with OK. The last check looks for
''' the help file in the folder of the assembly that holds MenuForm.
''' </summary>
Public Class MenuTests

    <Test>
    Public Sub HoveringAButtonDescribesItAndTheFormClearsIt()
        Dim menu As New MenuForm
        Dim descriptions As New Dictionary(Of Button, String) From {
            {menu.WaveButton, "心電図波形生成のシミュレーションを行います。"},
            {menu.VectorButton, "心ベクトル→波形生成のシミュレーションを行います。"},
            {menu.AboutButton, "Cheiron ECGについての情報を表示します。"},
            {menu.ExitButton, "Cheiron ECGを終了します"}}
        For Each pair In descriptions
            ' A buttonless move over a button shows its text, and a move over the form clears it,
            ' so each pair needs both steps in this order.
            Raise(pair.Key, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            Assert.That(menu.Label1.Text, [Is].EqualTo(pair.Value))
            Raise(menu, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            Assert.That(menu.Label1.Text, [Is].Empty)
        Next
        menu.Dispose()
    End Sub

    <Test>
    Public Sub ExitClosesTheMenu()
        Dim menu As New MenuForm
        menu.Show()
        Raise(menu.ExitButton, "OnClick", EventArgs.Empty)
        Assert.That(menu.IsDisposed)
    End Sub

    <Test>
    Public Sub AboutShowsTheNameAndVersionAndClosesWithOK()
        Dim menu As New MenuForm
        Dim result As DialogResult
        OpenFromMenu(Of AboutForm)(menu.AboutButton,
            Sub(about)
                Assert.That(about.TitleLabel.Text, [Is].EqualTo("Cheiron ECG"))
                Assert.That(about.VersionLabel.Text, Does.Match("^Version [0-9]+\.[0-9]"))
                Raise(about.OKButton, "OnClick", EventArgs.Empty)
                result = about.DialogResult
            End Sub)
        ' result is read inside the callback because OpenFromMenu closes the dialog once the
        ' callback returns.
        Assert.That(result, [Is].EqualTo(DialogResult.OK))
        menu.Dispose()
    End Sub

    <Test>
    Public Sub TheHelpFileLiesBesideTheProgram()
        Dim folder As String = IO.Path.GetDirectoryName(GetType(MenuForm).Assembly.Location)
        Assert.That(IO.Path.Combine(folder, "cecg.chm"), Does.Exist)
    End Sub
End Class
