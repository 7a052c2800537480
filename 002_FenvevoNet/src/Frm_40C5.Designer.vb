Partial Class Frm_40C5
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Frm_40C5
        '
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Name = "Frm_40C5"
        Me.ResumeLayout(False)

    End Sub

End Class
