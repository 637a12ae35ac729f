''' <summary>
''' Lets the user edit the waveform values held in one ECGClass instance, rebuild that instance's
''' sample buffer and scroll the trace across PictureBox1 on a timer. Clicking a label moves one
''' shared NumericUpDown over it. The edited value is written back through ValueToProp only when
''' another label is clicked, and that step refreshes the labels and calls GenerateECG. The radio
''' buttons set ecg.mode from their Tag and also regenerate. Timer1_Tick walks ecg.waveh with
''' ecgposition, which wraps at ecg.cycle, while nposition sweeps the screen columns and wraps at
''' gwidth.
''' </summary>
Public Class ECGViewForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後に追加します。


    End Sub
    ''' <summary>
    ''' Pixel column where the next sample is drawn. It goes back to 0 on reaching gwidth, so the
    ''' trace overwrites the display from the left edge again.
    ''' </summary>
    Dim nposition As Integer
    ''' <summary>
    ''' Read index into ecg.waveh. GenerateECG sets it to 0 after each rebuild, and Timer1_Tick
    ''' wraps it at ecg.cycle.
    ''' </summary>
    Dim ecgposition As Integer
    ''' <summary>
    ''' One spinner shared by every editable label. It is created in Load and placed over whichever
    ''' label was clicked last.
    ''' </summary>
    Dim valuecontrol As NumericUpDown
    ''' <summary>
    ''' The single model instance. Every handler on this form reads or writes it.
    ''' </summary>
    Dim ecg As New ECGClass
    ''' <summary>
    ''' Sweep width in pixels. nposition is reset when it reaches this value.
    ''' </summary>
    Const gwidth As Integer = 440
    ''' <summary>
    ''' Vertical offset added to every plotted y. Each tick blanks a column 160 px tall, which is
    ''' twice this value.
    ''' </summary>
    Const gheight As Integer = 80

    Private Sub FileExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExitMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The spinner must exist and belong to GroupBox1 before any label click, because PLabel1_Click
    ''' uses it without a null check. Generating here fills waveh before Play can start the timer.
    ''' </summary>
    Private Sub ECGViewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        valuecontrol = New NumericUpDown
        valuecontrol.Visible = False
        GroupBox1.Controls.Add(valuecontrol)
        ValuePrint()
        oldobj = Nothing
        nposition = 0
        ecgposition = 0
        GenerateECG()
    End Sub
    ''' <summary>
    ''' Rounds each value to two decimals before adding its unit, so a pw of 0.104 shows as "0.1 s".
    ''' hr is printed as it stands. It is called after every committed edit and on returning to mode
    ''' None, so the labels follow ecg.
    ''' </summary>
    Private Sub ValuePrint()
        PLabel1.Text = Math.Round(ecg.pw, 2).ToString + " s"
        PLabel2.Text = Math.Round(ecg.ph, 2).ToString + " mv"
        QLabel1.Text = Math.Round(ecg.qw, 2).ToString + " s"
        QLabel2.Text = Math.Round(ecg.qh, 2).ToString + " mv"
        RLabel1.Text = Math.Round(ecg.rw, 2).ToString + " s"
        RLabel2.Text = Math.Round(ecg.rh, 2).ToString + " mv"
        SLabel1.Text = Math.Round(ecg.sw, 2).ToString + " s"
        SLabel2.Text = Math.Round(ecg.sh, 2).ToString + " mv"
        TLabel1.Text = Math.Round(ecg.tw, 2).ToString + " s"
        TLabel2.Text = Math.Round(ecg.th, 2).ToString + " mv"
        ULabel1.Text = Math.Round(ecg.uw, 2).ToString + " s"
        ULabel2.Text = Math.Round(ecg.uh, 2).ToString + " mv"
        HRLabel.Text = ecg.hr.ToString + " /min"
        PQLabel.Text = Math.Round(ecg.pq, 2).ToString + " s"
        QTLabel.Text = Math.Round(ecg.qt, 2).ToString + " s"
        CQTLabel.Text = Math.Round(ecg.cqt, 2).ToString + " s"
        QRSLabel.Text = Math.Round(ecg.qrs, 2).ToString + " s"
        RRLabel.Text = Math.Round(ecg.rr, 2).ToString + " s"
    End Sub
    ''' <summary>
    ''' The label currently hidden under the spinner, or Nothing. It is typed Object, so Visible and
    ''' Tag are resolved late, at run time.
    ''' </summary>
    Dim oldobj As Object
    ''' <summary>
    ''' The previous edit is committed first: the old label is shown again and ValueToProp writes
    ''' the spinner value into the field chosen by its Tag. Only after that does the spinner move to
    ''' the new label. An edit therefore takes effect only when another label is clicked.
    ''' </summary>
    Private Sub PLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PLabel1.Click, PLabel2.Click, QLabel1.Click, QLabel2.Click, RLabel1.Click, RLabel2.Click, SLabel1.Click, SLabel2.Click, TLabel1.Click, TLabel2.Click, ULabel1.Click, ULabel2.Click, QTLabel.Click, PQLabel.Click, HRLabel.Click
        If Not oldobj Is Nothing Then
            oldobj.Visible = True
            ValueToProp(oldobj.Tag)
        End If
        ' The spinner takes the label's position and width, but it keeps its own height.
        valuecontrol.Left = sender.Left
        valuecontrol.Top = sender.Top
        valuecontrol.Width = sender.Width
        valuecontrol.Visible = True
        sender.Visible = False
        oldobj = sender
        ' The Tag picks the field and its limits. Tags 0–11 alternate between width fields (0 to
        ' 0.5) and height fields (−3 to 3), and tags 100–102 select hr, pq and qt.
        Select Case CInt(sender.Tag)
            Case 0 'PW
                ' Limits are set before Value because NumericUpDown clamps Value whenever Minimum
                ' or Maximum changes, and it throws if Value is given a number outside the range.
                ' For example, coming from HR with 60 shown, Maximum = 0.5 first clamps 60 to 0.5,
                ' and then ecg.pw is assigned. If ecg.pw itself were above 0.5, that assignment
                ' would throw.
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.pw, Decimal)
            Case 1 'ph
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.ph, Decimal)
            Case 2 'qw
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.qw, Decimal)
            Case 3 'qh
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.qh, Decimal)
            Case 4 'rw
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.rw, Decimal)
            Case 5 'rh
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.rh, Decimal)
            Case 6 'sw
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.sw, Decimal)
            Case 7 'sh
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.sh, Decimal)
            Case 8 'tw
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.tw, Decimal)
            Case 9 'th
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.th, Decimal)
            Case 10 'uw
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.uw, Decimal)
            Case 11 'uh
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = -3
                valuecontrol.Maximum = 3
                valuecontrol.Value = CType(ecg.uh, Decimal)
            ' Whole beats only, from 30 to 200. Zero decimal places make the spinner show integers
            ' to match the Integer hr.
            Case 100 'HR
                valuecontrol.Increment = 1
                valuecontrol.DecimalPlaces = 0
                valuecontrol.Minimum = 30
                valuecontrol.Maximum = 200
                valuecontrol.Value = CType(ecg.hr, Decimal)
            Case 101 'pq
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.pq, Decimal)
            Case 102 'qt
                valuecontrol.Increment = 0.01
                valuecontrol.DecimalPlaces = 2
                valuecontrol.Minimum = 0
                valuecontrol.Maximum = 0.5
                valuecontrol.Value = CType(ecg.qt, Decimal)
        End Select
    End Sub
    ''' <summary>
    ''' Clicking the form background ends the edit without calling ValueToProp. The spinner's value
    ''' is discarded and the label shows its old text.
    ''' </summary>
    Private Sub ECGViewForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        valuecontrol.Visible = False
        If Not oldobj Is Nothing Then
            oldobj.Visible = True
            oldobj = Nothing
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all ten radios. CheckedChanged is raised for the radio being cleared as
    ''' well as the one being set, so GenerateECG can run twice per switch.
    ''' </summary>
    Private Sub NormalRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalRadio.CheckedChanged, ADRRadio.CheckedChanged, VDRRadio.CheckedChanged, ARContRadio.CheckedChanged, VDContRadio.CheckedChanged, VTRadio.CheckedChanged, Block1Radio.CheckedChanged, Block2WRadio.CheckedChanged, Block2MRadio.CheckedChanged, Block3Radio.CheckedChanged
        ' The Tag of each radio must hold a Pulsemode value, since it is assigned straight to
        ' mode.
        ecg.mode = sender.Tag
        ' Editing is possible only in mode None. For the other modes GroupBox1 is disabled and the
        ' labels are not refreshed.
        If ecg.mode = ECGClass.Pulsemode.None Then
            GroupBox1.Enabled = True
            ValuePrint()
        Else
            GroupBox1.Enabled = False
        End If
        GenerateECG()
    End Sub
    ''' <summary>
    ''' Converts the spinner's Decimal value to Single (or Integer for hr) and stores it in the
    ''' field chosen by tg. It then recomputes any dependent value before refreshing and
    ''' regenerating. Changing any of qw, rw or sw re-sums qrs; for example 0.02 + 0.04 + 0.02 gives
    ''' 0.08.
    ''' </summary>
    Private Sub ValueToProp(ByVal tg As Integer)
        Select Case tg
            Case 0 'PW
                ecg.pw = CType(valuecontrol.Value, Single)
            Case 1 'ph
                ecg.ph = CType(valuecontrol.Value, Single)
            Case 2 'qw
                ecg.qw = CType(valuecontrol.Value, Single)
                ecg.qrs = ecg.qw + ecg.rw + ecg.sw
            Case 3 'qh
                ecg.qh = CType(valuecontrol.Value, Single)
            Case 4 'rw
                ecg.rw = CType(valuecontrol.Value, Single)
                ecg.qrs = ecg.qw + ecg.rw + ecg.sw
            Case 5 'rh
                ecg.rh = CType(valuecontrol.Value, Single)
            Case 6 'sw
                ecg.sw = CType(valuecontrol.Value, Single)
                ecg.qrs = ecg.qw + ecg.rw + ecg.sw
            Case 7 'sh
                ecg.sh = CType(valuecontrol.Value, Single)
            Case 8 'tw
                ecg.tw = CType(valuecontrol.Value, Single)
            Case 9 'th
                ecg.th = CType(valuecontrol.Value, Single)
            Case 10 'uw
                ecg.uw = CType(valuecontrol.Value, Single)
            Case 11 'uh
                ecg.uh = CType(valuecontrol.Value, Single)
            ' rr is 60 / hr evaluated as Double, so hr 75 gives rr 0.8. This is assigned before
            ' CalcCQT runs.
            Case 100 'HR
                ecg.hr = CType(valuecontrol.Value, Integer)
                ecg.rr = 60 / ecg.hr
                ecg.CalcCQT()
            Case 101 'pq
                ecg.pq = CType(valuecontrol.Value, Single)
            Case 102 'qt
                ecg.qt = CType(valuecontrol.Value, Single)
                ecg.CalcCQT()
        End Select
        ' The labels are refreshed first so the derived qrs, rr and cqt appear, and then the
        ' buffer is rebuilt from the new values.
        ValuePrint()
        GenerateECG()
    End Sub

    ''' <summary>
    ''' Draws three new columns per tick. For each column it blanks a 1 px strip, then draws a line
    ''' from the previous sample at x−1 to the current one at x. ecgposition is incremented before
    ''' it is read, so it runs from 1 to cycle and index cycle−1 serves as the previous sample. At
    ''' nposition 0 the line starts at x = −1, just off the left edge.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Drawing through CreateGraphics is not kept by the control, and the Graphics object is
        ' disposed at the end of the tick.
        Dim g As Graphics = PictureBox1.CreateGraphics
        Dim i As Integer
        For i = 0 To 2
            If nposition = gwidth Then
                nposition = 0
            End If
            If ecgposition = ecg.cycle Then
                ecgposition = 0
            End If
            ecgposition = ecgposition + 1
            g.FillRectangle(Brushes.Black, nposition, 0, 1, 160)
            ' Screen y grows downward, so heights are negated. Dividing by ECGClass.pxmv turns
            ' them into pixels, and + gheight centres 0 mV in the 160 px box.
            g.DrawLine(Pens.LightGreen, nposition - 1, -ecg.waveh(ecgposition - 1) / ECGClass.pxmv + gheight, nposition, -ecg.waveh(ecgposition) / ECGClass.pxmv + gheight)
            nposition = nposition + 1
        Next
        g.Dispose()
        ' Diagnosis runs after every tick's drawing, and its status text is shown at once.
        ecg.Diagnosis()
        StatusText.Text = ecg.status
    End Sub

    ''' <summary>
    ''' Copies the check state into ecg.isautocalc. sender is late bound and must expose Checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ecg.isautocalc = sender.Checked
    End Sub

    ''' <summary>
    ''' Toggles Timer1. The button caption names the action the next click will take.
    ''' </summary>
    Private Sub PlayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayButton.Click
        If Not Timer1.Enabled Then
            sender.Text = "一時停止"
            Timer1.Enabled = True
        Else
            sender.Text = "開始"
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts with InitialWave and ends with TermWave. Each case calls the segment builders in a
    ''' fixed order that sets the shape of the buffer. ecgposition is then reset so playback starts
    ''' from the new buffer's first sample.
    ''' </summary>
    Private Sub GenerateECG()
        Dim i As Integer
        ecg.InitialWave()
        Select Case ecg.mode
            ' Uses the editable values throughout: P, PQ, three QRS parts, ST, T, the tu gap, U
            ' and the up gap.
            Case ECGClass.Pulsemode.None
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            Case ECGClass.Pulsemode.Saidou_V
                ecg.MakeVSaidou()
            ' Same sequence as None except that PQ is fixed at 0.3 instead of ecg.pq.
            Case ECGClass.Pulsemode.Block1
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(0.3, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            ' Two full cycles, then a third in which the q, r, s and tw spans are MakeZeroSpace of
            ' the same widths. That beat keeps its timing, but those deflections are flat.
            Case ECGClass.Pulsemode.Block2_M
                ecg.TermCalc()
                For i = 0 To 1
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakePQWave(ecg.pq, ecg.pw)
                    ecg.MakeQRSWave(ecg.qw, ecg.qh)
                    ecg.MakeQRSWave(ecg.rw, ecg.rh)
                    ecg.MakeQRSWave(ecg.sw, ecg.sh)
                    ecg.MakeSTWave(ecg.st)
                    ecg.MakePTUWave(ecg.tw, ecg.th)
                    ecg.MakeZeroSpace(ecg.tu)
                    ecg.MakePTUWave(ecg.uw, ecg.uh)
                    ecg.MakeZeroSpace(ecg.up)
                Next
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeZeroSpace(ecg.qw)
                ecg.MakeZeroSpace(ecg.rw)
                ecg.MakeZeroSpace(ecg.sw)
                ecg.MakeSTWave(ecg.st)
                ecg.MakeZeroSpace(ecg.tw)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            ' pqt starts at 0.22 and steps by 0.14 with a limit of 0.36, so the second full cycle
            ' gets a longer PQ than the first. A cycle with a flat QRS and T follows.
            Case ECGClass.Pulsemode.Block2_W
                ecg.TermCalc()
                Dim pqt As Single
                For pqt = 0.22 To 0.36 Step 0.14
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakePQWave(pqt, ecg.pw)
                    ecg.MakeQRSWave(ecg.qw, ecg.qh)
                    ecg.MakeQRSWave(ecg.rw, ecg.rh)
                    ecg.MakeQRSWave(ecg.sw, ecg.sh)
                    ecg.MakeSTWave(ecg.st)
                    ecg.MakePTUWave(ecg.tw, ecg.th)
                    ecg.MakeZeroSpace(ecg.tu)
                    ecg.MakePTUWave(ecg.uw, ecg.uh)
                    ecg.MakeZeroSpace(ecg.up)
                Next
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeZeroSpace(ecg.qw)
                ecg.MakeZeroSpace(ecg.rw)
                ecg.MakeZeroSpace(ecg.sw)
                ecg.MakeSTWave(ecg.st)
                ecg.MakeZeroSpace(ecg.tw)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            ' One full cycle with PQ fixed at 0.22, then one in which the QRS and T spans are
            ' flat.
            Case ECGClass.Pulsemode.Block3
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(0.22, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)

                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeZeroSpace(ecg.qw)
                ecg.MakeZeroSpace(ecg.rw)
                ecg.MakeZeroSpace(ecg.sw)
                ecg.MakeSTWave(ecg.st)
                ecg.MakeZeroSpace(ecg.tw)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            ' Four repetitions of four P waves followed by q, r and s. There are no PQ, ST, T or
            ' gap segments.
            Case ECGClass.Pulsemode.Sodou_A
                ecg.TermCalc()
                For i = 0 To 3
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakePTUWave(ecg.pw, ecg.ph)
                    ecg.MakeQRSWave(ecg.qw, ecg.qh)
                    ecg.MakeQRSWave(ecg.rw, ecg.rh)
                    ecg.MakeQRSWave(ecg.sw, ecg.sh)
                Next
            ' One cycle up to the tu gap, then four QRS complexes back to back, each R height
            ' shifted at random. rnd.Next(-5, 5) excludes its upper bound, so the shift lies
            ' between −0.5 and 0.4; a draw of 3 gives rh + 0.3.
            Case ECGClass.Pulsemode.Hinpaku_V
                Dim rnd As New Random
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh + rnd.Next(-5, 5) / 10)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh + rnd.Next(-5, 5) / 10)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh + rnd.Next(-5, 5) / 10)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh + rnd.Next(-5, 5) / 10)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeZeroSpace(ecg.tu)
            ' Three cycles. The middle one stops after S and goes straight to the tu gap, with no
            ' ST, T, U or up.
            Case ECGClass.Pulsemode.Kigai_A
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)

                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeZeroSpace(ecg.tu)

                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeZeroSpace(ecg.up)
            ' One normal cycle without its closing up gap, followed by a QRS whose parts are
            ' widened by 0.08, 0.12 and 0.1 and then ST. For example, rw 0.04 becomes 0.16. No T
            ' follows.
            Case ECGClass.Pulsemode.Kigai_V
                ecg.TermCalc()
                ecg.MakePTUWave(ecg.pw, ecg.ph)
                ecg.MakePQWave(ecg.pq, ecg.pw)
                ecg.MakeQRSWave(ecg.qw, ecg.qh)
                ecg.MakeQRSWave(ecg.rw, ecg.rh)
                ecg.MakeQRSWave(ecg.sw, ecg.sh)
                ecg.MakeSTWave(ecg.st)
                ecg.MakePTUWave(ecg.tw, ecg.th)
                ecg.MakeZeroSpace(ecg.tu)
                ecg.MakePTUWave(ecg.uw, ecg.uh)
                ecg.MakeQRSWave(ecg.qw + 0.08, ecg.qh)
                ecg.MakeQRSWave(ecg.rw + 0.12, ecg.rh)
                ecg.MakeQRSWave(ecg.sw + 0.1, ecg.sh)
                ecg.MakeSTWave(ecg.st)
        End Select
        ' Only ecgposition is reset here. nposition is left alone, so the sweep carries on from
        ' its current column with the new buffer.
        ecg.TermWave()
        ecgposition = 0
    End Sub

    Private Sub HelpContMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpContMenuItem.Click
        ' Opens the compiled help file cecg.chm with this form as its parent.
        Help.ShowHelp(Me, "cecg.chm")
    End Sub
End Class
