''' <summary>
''' The wave model behind ECGViewForm: the values of one beat, the sample buffer that the Make
''' calls fill in order, and the diagnosis of the current wave.
''' </summary>
Public Class ECGClass

    ''' <summary>
    ''' Each value equals the Tag of its radio button under 不整脈.
    ''' </summary>
    Public Enum Pulsemode
        None = 0
        Saidou_V = 1
        Sodou_A = 3
        Block1 = 4
        Block2_M = 5
        Block2_W = 6
        Block3 = 7
        Kigai_A = 8
        Kigai_V = 9
        Hinpaku_V = 10
    End Enum

    ''' <summary>
    ''' Millivolts per screen pixel: 1 mV is 40 px, so a wave of up to 2 mV fits the 80 px above
    ''' the baseline.
    ''' </summary>
    Public Const pxmv As Single = 0.025
    ''' <summary>
    ''' Samples per second: Timer1_Tick draws 3 samples every 20 ms, one pixel each.
    ''' </summary>
    Const rate As Integer = 150

    'Widths in s and heights in mV of the P, Q, R, S, T and U waves of a normal beat at 75 /min.
    Public pw As Single = 0.1
    Public ph As Single = 0.15
    Public qw As Single = 0.02
    Public qh As Single = -0.1
    Public rw As Single = 0.04
    Public rh As Single = 1.2
    Public sw As Single = 0.02
    Public sh As Single = -0.3
    Public tw As Single = 0.16
    Public th As Single = 0.3
    Public uw As Single = 0.08
    Public uh As Single = 0.05
    Public hr As Integer = 75
    Public pq As Single = 0.16
    Public qt As Single = 0.36
    Public cqt As Single
    Public qrs As Single = 0.08
    Public rr As Single = 0.8
    'The spans that TermCalc works out: ST segment, T end to U start, U end to the next P.
    Public st As Single
    Public tu As Single
    Public up As Single
    Public mode As Pulsemode = Pulsemode.None
    Public isautocalc As Boolean
    Public status As String
    ''' <summary>
    ''' The number of samples in one pass; waveh(0) … waveh(cycle) can be read.
    ''' </summary>
    Public cycle As Integer
    Public waveh() As Single

    Dim samples As New List(Of Single)
    ''' <summary>
    ''' Seconds appended so far. Each span ends at the sample nearest to this time, so rounding does
    ''' not add up over a beat.
    ''' </summary>
    Dim elapsed As Double

    'The usual ranges that Diagnosis checks.
    Const BradyHR As Integer = 60
    Const TachyHR As Integer = 100
    Const MaxPQ As Single = 0.2
    Const WideQRS As Single = 0.12
    Const MaxCQT As Single = 0.44
    ''' <summary>
    ''' The names of the modes as on their radio buttons, indexed by Pulsemode.
    ''' </summary>
    Shared ReadOnly modename() As String = {"正常", "心室細動", "", "心房粗動", "I度房室", "II度房室(Mobitz)", "II度房室(Wenckebach)", "III度房室", "心房性期外収縮", "心室性期外収縮", "心室頻拍"}

    Public Sub New()
        CalcCQT()
    End Sub

    ''' <summary>
    ''' Bazett's corrected QT: qt / √rr.
    ''' </summary>
    Public Sub CalcCQT()
        cqt = qt / Math.Sqrt(rr)
    End Sub

    ''' <summary>
    ''' QT runs from the start of Q to the end of T. What is left of RR after T is split evenly
    ''' around the U wave, so that pq + qt + tu + uw + up = rr.
    ''' </summary>
    Public Sub TermCalc()
        st = qt - qrs - tw
        tu = (rr - pq - qt - uw) / 2
        up = tu
    End Sub

    Public Sub Diagnosis()
        If mode <> Pulsemode.None Then
            status = modename(mode)
            Return
        End If
        Dim findings As New List(Of String)
        If hr < BradyHR Then findings.Add("徐脈")
        If hr > TachyHR Then findings.Add("頻脈")
        If pq > MaxPQ Then findings.Add("PQ延長")
        If qrs >= WideQRS Then findings.Add("QRS幅延長")
        If cqt > MaxCQT Then findings.Add("QT延長")
        If findings.Count = 0 Then findings.Add(modename(mode))
        status = String.Join(vbCrLf, findings)
    End Sub

    Public Sub InitialWave()
        samples.Clear()
        samples.Add(0)
        elapsed = 0
    End Sub

    ''' <summary>
    ''' Appends a span w s long; shape gives sample i of its n samples, i running 1 … n. A span
    ''' that is not positive appends nothing.
    ''' </summary>
    Private Sub Append(ByVal w As Single, ByVal shape As Func(Of Integer, Integer, Single))
        If w <= 0 Then Return
        elapsed = elapsed + w
        Dim n As Integer = CInt(Math.Round(elapsed * rate)) - samples.Count + 1
        Dim i As Integer
        For i = 1 To n
            samples.Add(shape(i, n))
        Next
    End Sub

    ''' <summary>
    ''' A rounded wave (P, T or U) peaking at h in its middle.
    ''' </summary>
    Public Sub MakePTUWave(ByVal w As Single, ByVal h As Single)
        Append(w, Function(i, n) CSng(h * Math.Sin(Math.PI * i / n)))
    End Sub

    ''' <summary>
    ''' A sharp spike, straight up to h at its middle sample and back to 0; h is negative for Q and
    ''' S.
    ''' </summary>
    Public Sub MakeQRSWave(ByVal w As Single, ByVal h As Single)
        Append(w, Function(i, n)
                      Dim peak As Integer = n \ 2
                      If i <= peak Then Return CSng(h * i / peak)
                      Return CSng(h * (n - i) / (n - peak))
                  End Function)
    End Sub

    ''' <summary>
    ''' The PQ interval runs from the start of P, so the flat segment after P is pq - pw long.
    ''' </summary>
    Public Sub MakePQWave(ByVal pq As Single, ByVal pw As Single)
        MakeZeroSpace(pq - pw)
    End Sub

    Public Sub MakeSTWave(ByVal st As Single)
        MakeZeroSpace(st)
    End Sub

    Public Sub MakeZeroSpace(ByVal w As Single)
        Append(w, Function(i, n) 0)
    End Sub

    ''' <summary>
    ''' Four seconds of irregular waves of random width and height, with no P, QRS or T.
    ''' </summary>
    Public Sub MakeVSaidou()
        Dim rnd As New Random
        Do While elapsed < 4
            MakePTUWave(CSng(0.06 + rnd.NextDouble() * 0.14), CSng(rnd.NextDouble() - 0.5))
        Loop
    End Sub

    ''' <summary>
    ''' Closes the buffer: both ends are at baseline, since InitialWave starts it at 0 and every
    ''' span ends at 0.
    ''' </summary>
    Public Sub TermWave()
        waveh = samples.ToArray()
        cycle = waveh.Length - 1
    End Sub
End Class
