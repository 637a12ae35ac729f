Partial Class MenuForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使って変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MenuForm))
        Me.WaveButton = New System.Windows.Forms.Button
        Me.VectorButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.AboutButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'WaveButton
        '
        Me.WaveButton.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.WaveButton.Location = New System.Drawing.Point(16, 64)
        Me.WaveButton.Name = "WaveButton"
        Me.WaveButton.Size = New System.Drawing.Size(120, 40)
        Me.WaveButton.TabIndex = 0
        Me.WaveButton.Text = "波形シミュレータ"
        '
        'VectorButton
        '
        Me.VectorButton.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(192, Byte))
        Me.VectorButton.Location = New System.Drawing.Point(144, 64)
        Me.VectorButton.Name = "VectorButton"
        Me.VectorButton.Size = New System.Drawing.Size(120, 40)
        Me.VectorButton.TabIndex = 1
        Me.VectorButton.Text = "心ベクトルシミュレータ"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        Me.ExitButton.Location = New System.Drawing.Point(144, 112)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 40)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "終了"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(16, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 64)
        Me.Label1.TabIndex = 3
        '
        'AboutButton
        '
        Me.AboutButton.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(192, Byte))
        Me.AboutButton.Location = New System.Drawing.Point(16, 112)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(120, 40)
        Me.AboutButton.TabIndex = 4
        Me.AboutButton.Text = "Cheiron ECGについて"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 40)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Cheiron ECG Menu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(294, 258)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.AboutButton, Me.Label1, Me.ExitButton, Me.VectorButton, Me.WaveButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MenuForm"
        Me.Text = "Cheiron ECG Menu"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WaveButton As System.Windows.Forms.Button
    Friend WithEvents VectorButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AboutButton As System.Windows.Forms.Button
End Class
