''' <summary>
''' Fills the version label from the application's product version at construction.
''' </summary>
Public Class AboutForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します
        VersionLabel.Text = "Version " + Application.ProductVersion
    End Sub

End Class
