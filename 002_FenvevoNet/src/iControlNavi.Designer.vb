<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlNavi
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
        Me.components = New System.ComponentModel.Container()
        Me.lbText = New System.Windows.Forms.Label()
        Me.lbLine = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnD434_DETTableAdapter1 = New Fenvevo.Net.DSZetaTableAdapters.PND434_DETTableAdapter()
        Me.SuspendLayout()
        '
        'lbText
        '
        Me.lbText.BackColor = System.Drawing.Color.White
        Me.lbText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbText.Location = New System.Drawing.Point(0, 0)
        Me.lbText.Name = "lbText"
        Me.lbText.Size = New System.Drawing.Size(54, 40)
        Me.lbText.TabIndex = 0
        Me.lbText.Text = "{.0.} xxxxxxxxxxxxxx"
        Me.lbText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbLine
        '
        Me.lbLine.BackColor = System.Drawing.Color.LightGray
        Me.lbLine.Location = New System.Drawing.Point(0, 0)
        Me.lbLine.Name = "lbLine"
        Me.lbLine.Size = New System.Drawing.Size(54, 1)
        Me.lbLine.TabIndex = 1
        '
        'PnD434_DETTableAdapter1
        '
        Me.PnD434_DETTableAdapter1.ClearBeforeFill = True
        '
        'iControlNavi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Controls.Add(Me.lbLine)
        Me.Controls.Add(Me.lbText)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iControlNavi"
        Me.Size = New System.Drawing.Size(54, 27)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbText As System.Windows.Forms.Label
    Friend WithEvents lbLine As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnD434_DETTableAdapter1 As Fenvevo.Net.DSZetaTableAdapters.PND434_DETTableAdapter

End Class
