''' <summary>
''' Tests the wave model and ECGViewForm: the normal beat's samples, the label editor, each
''' arrhythmia's pattern, the status on every tick, TermCalc's spans, spans that append nothing, and
''' the Diagnosis thresholds. RWaves counts beats by rising crossings of 0.6 mV, and Field reads the
''' viewer's private ecg and nposition.
''' </summary>
Public Class WaveTests

    ''' <summary>
    ''' The R waves in the buffer: each rise through 0.6 mV, which P, T and fibrillation waves do not
    ''' reach.
    ''' </summary>
    Private Function RWaves(ByVal ecg As ECGClass) As Integer
        Dim i, count As Integer
        For i = 1 To ecg.cycle
            ' Only a rising edge counts, so a spike of any width counts once, and a buffer that
            ' starts at or above 0.6 does not count its first sample.
            If ecg.waveh(i - 1) < 0.6 And ecg.waveh(i) >= 0.6 Then count += 1
        Next
        Return count
    End Function

    <Test>
    Public Sub TheViewerSweepsPausesAndClosesFromItsMenu()
        Dim menu As New MenuForm
        Dim closed As Boolean
        OpenFromMenu(Of ECGViewForm)(menu.WaveButton,
            Sub(viewer)
                Raise(viewer.PlayButton, "OnClick", EventArgs.Empty)
                Assert.That(viewer.Timer1.Enabled)
                Assert.That(viewer.PlayButton.Text, [Is].EqualTo("一時停止"))
                Raise(viewer.Timer1, "OnTick", EventArgs.Empty)
                ' One tick advances the sweep by 3 samples, which is 150 samples per second at 20
                ' ms a tick.
                Assert.That(Field(viewer, "nposition"), [Is].EqualTo(3))
                Raise(viewer.PlayButton, "OnClick", EventArgs.Empty)
                Assert.That(viewer.Timer1.Enabled, [Is].False)
                Assert.That(viewer.PlayButton.Text, [Is].EqualTo("開始"))
                viewer.FileExitMenuItem.PerformClick()
                ' Visible is read before OpenFromMenu's own Close, so it shows that the menu item
                ' alone hid the viewer.
                closed = Not viewer.Visible
            End Sub)
        Assert.That(closed)
        menu.Dispose()
    End Sub

    <Test>
    Public Sub TheNormalWaveIsOneBeatOfRR()
        Dim viewer As New ECGViewForm
        Dim ecg As ECGClass = Field(viewer, "ecg")
        ' At 75 /min a beat is 0.8 s, 120 samples of 1/150 s, from baseline to baseline.
        Assert.That(ecg.cycle, [Is].EqualTo(120))
        Assert.That(ecg.waveh(0), [Is].EqualTo(0))
        Assert.That(ecg.waveh(ecg.cycle), [Is].EqualTo(0).Within(0.000001))
        ' The R spike is 0.04 s, or 6 samples, and peaks at sample 3. The S spike is 3 samples and
        ' peaks at sample 1. So the buffer's extremes equal rh and sh exactly.
        Assert.That(ecg.waveh.Max(), [Is].EqualTo(ecg.rh).Within(0.000001))
        Assert.That(ecg.waveh.Min(), [Is].EqualTo(ecg.sh).Within(0.000001))
        ' The P wave peaks in the middle of its 15 samples.
        Assert.That(ecg.waveh.Take(16).Max(), [Is].EqualTo(ecg.ph).Within(0.01))
        Assert.That(RWaves(ecg), [Is].EqualTo(1))
        viewer.Dispose()
    End Sub

    <Test>
    Public Sub EditingAValueAppliesItOnTheNextLabelAndTheFormDiscardsIt()
        Dim viewer As New ECGViewForm
        viewer.Show()
        Dim ecg As ECGClass = Field(viewer, "ecg")
        Dim editor As NumericUpDown = viewer.GroupBox1.Controls.OfType(Of NumericUpDown)().Single()

        Raise(viewer.HRLabel, "OnClick", EventArgs.Empty)
        Assert.That(editor.Visible And Not viewer.HRLabel.Visible)
        Assert.That(editor.Value, [Is].EqualTo(75))
        editor.Value = 100
        ' Clicking another label commits the edit. 100 /min agrees with RR 60/100 = 0.6 s and with
        ' Bazett 0.36/√0.6 ≈ 0.465, which is shown as 0.46 s.
        Raise(viewer.RLabel1, "OnClick", EventArgs.Empty)
        Assert.That(viewer.HRLabel.Text, [Is].EqualTo("100 /min"))
        Assert.That(viewer.RRLabel.Text, [Is].EqualTo("0.6 s"))
        Assert.That(viewer.CQTLabel.Text, [Is].EqualTo("0.46 s"))
        ' A shorter RR gives fewer samples than the 120 of a 0.8 s beat.
        Assert.That(ecg.cycle, [Is].LessThan(120))

        editor.Value = 0.08D
        ' 0.08 goes to the value of RLabel1, the label the previous click opened. QRS then reads
        ' 0.12 s, which agrees with Q 0.02 + R 0.08 + S 0.02.
        Raise(viewer.PQLabel, "OnClick", EventArgs.Empty)
        Assert.That(viewer.QRSLabel.Text, [Is].EqualTo("0.12 s"))

        editor.Value = 0.3D
        ' A click on the form itself discards the pending 0.3, so PQ keeps 0.16 in both the label
        ' and the model.
        Raise(viewer, "OnClick", EventArgs.Empty)
        Assert.That(editor.Visible, [Is].False)
        Assert.That(viewer.PQLabel.Visible)
        Assert.That(viewer.PQLabel.Text, [Is].EqualTo("0.16 s"))
        Assert.That(ecg.pq, [Is].EqualTo(0.16F))
        viewer.Close()
    End Sub

    <Test>
    Public Sub EachArrhythmiaBuildsItsOwnPatternAndNamesIt()
        Dim viewer As New ECGViewForm
        viewer.Show()
        Dim ecg As ECGClass = Field(viewer, "ecg")
        ' Fibrillation expects 0 R waves because MakeVSaidou's heights lie between -0.5 and 0.5,
        ' below the 0.6 threshold.
        Dim expected As New Dictionary(Of RadioButton, Integer) From {
            {viewer.VDContRadio, 0}, {viewer.ARContRadio, 4}, {viewer.Block1Radio, 1},
            {viewer.Block2MRadio, 2}, {viewer.Block2WRadio, 2}, {viewer.Block3Radio, 1},
            {viewer.ADRRadio, 3}, {viewer.VDRRadio, 2}, {viewer.VTRadio, 5}}
        Dim normal() As Single = ecg.waveh
        Dim seen As New List(Of Single())
        For Each pair In expected
            pair.Key.Checked = True
            ' The tick rebuilds the wave for the checked mode and sets the status to the mode's
            ' name, and the parameter box stays disabled while an arrhythmia runs.
            Raise(viewer.Timer1, "OnTick", EventArgs.Empty)
            Assert.That(viewer.GroupBox1.Enabled, [Is].False)
            Assert.That(viewer.StatusText.Text, [Is].EqualTo(pair.Key.Text))
            Assert.That(RWaves(ecg), [Is].EqualTo(pair.Value), pair.Key.Text)
            ' Each pattern must differ from the normal beat and from every earlier pattern.
            Assert.That(seen.Any(Function(w) w.SequenceEqual(ecg.waveh)) Or normal.SequenceEqual(ecg.waveh), [Is].False, pair.Key.Text)
            seen.Add(ecg.waveh)
        Next
        viewer.NormalRadio.Checked = True
        Assert.That(viewer.GroupBox1.Enabled)
        ' Going back to normal must rebuild the first buffer sample for sample.
        Assert.That(ecg.waveh, [Is].EqualTo(normal))
        viewer.Close()
    End Sub

    <Test>
    Public Sub TheStatusFollowsTheWaveOnEveryTick()
        Dim viewer As New ECGViewForm
        viewer.Show()
        Dim ecg As ECGClass = Field(viewer, "ecg")
        Raise(viewer.Timer1, "OnTick", EventArgs.Empty)
        Assert.That(viewer.StatusText.Text, [Is].EqualTo("正常"))
        ' hr is changed on the model without a label edit, so the status can only follow it if
        ' Diagnosis runs on each tick.
        ecg.hr = 40
        Raise(viewer.Timer1, "OnTick", EventArgs.Empty)
        Assert.That(viewer.StatusText.Text, [Is].EqualTo("徐脈"))
        viewer.Close()
    End Sub

    <Test>
    Public Sub TermCalcFillsTheBeatToRR()
        Dim ecg As New ECGClass
        ecg.rr = 1.2
        ' With RR 1.2, st = 0.36 - 0.08 - 0.16 = 0.12 and tu = up = (1.2 - 0.16 - 0.36 - 0.08) / 2
        ' = 0.3, so the five spans add back to 1.2.
        ecg.TermCalc()
        Assert.That(ecg.st, [Is].EqualTo(0.12).Within(0.000001))
        Assert.That(ecg.tu, [Is].EqualTo(ecg.up))
        Assert.That(ecg.pq + ecg.qt + ecg.tu + ecg.uw + ecg.up, [Is].EqualTo(1.2).Within(0.000001))
    End Sub

    <Test>
    Public Sub ANegativeSpanAppendsNothing()
        Dim ecg As New ECGClass
        ecg.InitialWave()
        ' pq 0.1 with pw 0.16 gives a span of -0.06. That span, the zero span and the negative
        ' widths all return early in Append, so only InitialWave's 0 remains and cycle is 0.
        ecg.MakePQWave(0.1, 0.16)
        ecg.MakeZeroSpace(0)
        ecg.MakeSTWave(-0.05)
        ecg.MakePTUWave(-0.1, 1)
        ecg.MakeQRSWave(-0.1, 1)
        ecg.TermWave()
        Assert.That(ecg.cycle, [Is].EqualTo(0))
    End Sub

    <TestCase("hr", 59, "徐脈")>
    <TestCase("hr", 60, "正常")>
    <TestCase("hr", 100, "正常")>
    <TestCase("hr", 101, "頻脈")>
    <TestCase("pq", 0.2F, "正常")>
    <TestCase("pq", 0.21F, "PQ延長")>
    <TestCase("qrs", 0.11F, "正常")>
    <TestCase("qrs", 0.12F, "QRS幅延長")>
    <TestCase("cqt", 0.44F, "正常")>
    <TestCase("cqt", 0.45F, "QT延長")>
    Public Sub DiagnosisThresholds(ByVal name As String, ByVal value As Object, ByVal expected As String)
        Dim ecg As New ECGClass
        ' Each case sets one public field by name. hr 60 and 100, pq 0.2 and cqt 0.44 stay normal,
        ' while qrs is already abnormal at 0.12.
        GetType(ECGClass).GetField(name).SetValue(ecg, value)
        ecg.Diagnosis()
        Assert.That(ecg.status, [Is].EqualTo(expected))
    End Sub

    <Test>
    Public Sub EveryFindingHasItsOwnLine()
        Dim ecg As New ECGClass
        ecg.hr = 40
        ecg.qrs = 0.14
        ' Findings are joined with CrLf in the order they are checked, and the normal name is
        ' added only when no finding applies.
        ecg.Diagnosis()
        Assert.That(ecg.status, [Is].EqualTo("徐脈" + vbCrLf + "QRS幅延長"))
    End Sub
End Class
