Partial Class VectorForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで生成されたコード 
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows フォーム デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.VectorBox = New System.Windows.Forms.PictureBox
        Me.LeadBox = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'VectorBox
        '
        Me.VectorBox.BackColor = System.Drawing.Color.Black
        Me.VectorBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VectorBox.Location = New System.Drawing.Point(8, 8)
        Me.VectorBox.Name = "VectorBox"
        Me.VectorBox.Size = New System.Drawing.Size(244, 244)
        Me.VectorBox.TabIndex = 0
        Me.VectorBox.TabStop = False
        '
        'LeadBox
        '
        Me.LeadBox.BackColor = System.Drawing.Color.Black
        Me.LeadBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LeadBox.Location = New System.Drawing.Point(296, 8)
        Me.LeadBox.Name = "LeadBox"
        Me.LeadBox.Size = New System.Drawing.Size(444, 244)
        Me.LeadBox.TabIndex = 1
        Me.LeadBox.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(264, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "I"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(264, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "II"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(264, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "III"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(244, 32)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "心ベクトル（左ボタンで描きます）"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(296, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(444, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "肢誘導の波形"
        '
        'VectorForm
        '
        Me.ClientSize = New System.Drawing.Size(752, 296)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.LeadBox, Me.VectorBox})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "VectorForm"
        Me.Text = "心ベクトルシミュレータ"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents VectorBox As System.Windows.Forms.PictureBox
    Friend WithEvents LeadBox As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
