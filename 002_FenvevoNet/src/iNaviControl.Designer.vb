<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iNaviControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.LabelBack = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelName
        '
        Me.LabelName.BackColor = System.Drawing.Color.SlateGray
        Me.LabelName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelName.ForeColor = System.Drawing.Color.White
        Me.LabelName.Location = New System.Drawing.Point(1, 2)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(81, 18)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "มาตรา 40(x)(x)"
        Me.LabelName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelBack
        '
        Me.LabelBack.AutoSize = True
        Me.LabelBack.BackColor = System.Drawing.Color.SlateGray
        Me.LabelBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelBack.ForeColor = System.Drawing.Color.White
        Me.LabelBack.Location = New System.Drawing.Point(81, 2)
        Me.LabelBack.Name = "LabelBack"
        Me.LabelBack.Size = New System.Drawing.Size(0, 13)
        Me.LabelBack.TabIndex = 1
        Me.LabelBack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'iNaviControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.LabelBack)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 1, 1)
        Me.Name = "iNaviControl"
        Me.Size = New System.Drawing.Size(84, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents LabelBack As System.Windows.Forms.Label

End Class
