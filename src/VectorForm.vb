Public Class VectorForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後に追加します。

    End Sub
    ''' <summary>
    ''' The heart vector in pixels from the centre of VectorBox. Screen y grows downward.
    ''' </summary>
    Dim vx As Single
    Dim vy As Single
    Dim nposition As Integer
    ''' <summary>
    ''' Each lead's value on the previous tick, where its next line starts.
    ''' </summary>
    Dim lastvalue() As Single = {0, 0, 0}
    ''' <summary>
    ''' The screen angles of the limb leads I, II and III on the hexaxial chart, clockwise from the
    ''' right: 0°, 60° and 120° in radians.
    ''' </summary>
    Shared ReadOnly leadangle() As Double = {0, Math.PI / 3, 2 * Math.PI / 3}
    Shared ReadOnly leadname() As String = {"I", "II", "III"}

    ''' <summary>
    ''' The centre of the square VectorBox, where the vector starts. It is read off the box, so the
    ''' drawing follows the box's size.
    ''' </summary>
    Private ReadOnly Property Center() As Single
        Get
            Return VectorBox.ClientSize.Width / 2
        End Get
    End Property

    ''' <summary>
    ''' The projection of the vector on the axis of lead i: x·cos φ + y·sin φ. So II = I + III.
    ''' </summary>
    Public Function LeadValue(ByVal i As Integer) As Single
        Return CSng(vx * Math.Cos(leadangle(i)) + vy * Math.Sin(leadangle(i)))
    End Function

    ''' <summary>
    ''' While the left button is held, the vector runs from the centre to the pointer.
    ''' </summary>
    Private Sub VectorBox_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VectorBox.MouseDown, VectorBox.MouseMove
        If e.Button = MouseButtons.Left Then
            vx = e.X - Center
            vy = e.Y - Center
            VectorBox.Invalidate()
        End If
    End Sub

    Private Sub VectorBox_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VectorBox.MouseUp
        vx = 0
        vy = 0
        VectorBox.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws the three lead axes through the centre, labelled at their positive ends, and the
    ''' vector over them.
    ''' </summary>
    Private Sub VectorBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles VectorBox.Paint
        Dim c As Single = Center
        Dim i As Integer
        For i = 0 To 2
            Dim dx As Single = CSng(Math.Cos(leadangle(i)) * (c - 16))
            Dim dy As Single = CSng(Math.Sin(leadangle(i)) * (c - 16))
            e.Graphics.DrawLine(Pens.Gray, c - dx, c - dy, c + dx, c + dy)
            e.Graphics.DrawString(leadname(i), Me.Font, Brushes.White, c + dx, c + dy)
        Next
        Dim arrow As New Pen(Color.Red, 3)
        arrow.EndCap = Drawing2D.LineCap.ArrowAnchor
        e.Graphics.DrawLine(arrow, c, c, c + vx, c + vy)
        arrow.Dispose()
    End Sub

    ''' <summary>
    ''' The traces sweep only while the window is shown.
    ''' </summary>
    Private Sub VectorForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Timer1.Enabled = Visible
    End Sub

    ''' <summary>
    ''' Runs every 20 ms and draws one new column of each trace as ECGViewForm's Timer1_Tick sweeps,
    ''' wrapping at the right edge of LeadBox. Each trace has a third of the box with its baseline in
    ''' the middle, positive upward; a vector as long as VectorBox is wide moves it by its band.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim g As Graphics = LeadBox.CreateGraphics
        Dim band As Single = LeadBox.ClientSize.Height / 3
        Dim leadscale As Single = band / VectorBox.ClientSize.Width
        Dim i As Integer
        If nposition >= LeadBox.ClientSize.Width Then
            nposition = 0
        End If
        g.FillRectangle(Brushes.Black, nposition, 0, 1, LeadBox.ClientSize.Height)
        For i = 0 To 2
            Dim value As Single = LeadValue(i)
            g.DrawLine(Pens.LightGreen, nposition - 1, band * (i + 0.5F) - lastvalue(i) * leadscale, nposition, band * (i + 0.5F) - value * leadscale)
            lastvalue(i) = value
        Next
        nposition = nposition + 1
        g.Dispose()
    End Sub
End Class
