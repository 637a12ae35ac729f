''' <summary>
''' Serves as the program's main menu, started by Main as the form that drives the message loop.
''' Each button opens a modal dialog that is disposed once it closes. Hovering over a button writes
''' a description into Label1, and moving over the bare form clears it.
''' </summary>
Public Class MenuForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します

    End Sub

    ''' <summary>
    ''' Windows Forms expects the UI thread to run in a single-threaded apartment, which this
    ''' attribute sets for the entry point.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New MenuForm)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Closing the form passed to Application.Run ends its message loop, so Main returns and
        ' the program exits.
        Me.Close()
    End Sub


    Private Sub MenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub WaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveButton.Click
        Dim ev As New ECGViewForm()
        ev.ShowDialog()
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' freed here after ShowDialog returns.
        ev.Dispose()

    End Sub

    Private Sub WaveButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WaveButton.MouseMove
        Label1.Text = "心電図波形生成のシミュレーションを行います。"
    End Sub

#Region "各ボタンにカーソルを合わせた時の説明"

    ''' <summary>
    ''' Buttons receive their own MouseMove events, so this fires only over uncovered form area,
    ''' clearing the hint when the cursor leaves a button.
    ''' </summary>
    Private Sub MenuForm_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Label1.Text = ""
    End Sub

    Private Sub VectorButton_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VectorButton.MouseMove
        Label1.Text = "心ベクトル→波形生成のシミュレーションを行います。"
    End Sub

    Private Sub AboutButton_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutButton.MouseMove
        Label1.Text = "Cheiron ECGについての情報を表示します。"
    End Sub

    Private Sub ExitButton_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExitButton.MouseMove
        Label1.Text = "Cheiron ECGを終了します"
    End Sub
#End Region '各ボタンにカーソルを合わせた時の説明

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        Dim ab As New AboutForm()
        ab.ShowDialog()
        ' Same modal show-then-dispose pattern as the wave dialog.
        ab.Dispose()
    End Sub

    Private Sub VectorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VectorButton.Click
        Dim vf As New VectorForm()
        vf.ShowDialog()
        vf.Dispose()
    End Sub
End Class
