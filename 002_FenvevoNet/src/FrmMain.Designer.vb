<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.PanelMenuBG = New System.Windows.Forms.Panel()
        Me.PanelSubMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbMenuSwitch = New System.Windows.Forms.Label()
        Me.Submenu_inside = New System.Windows.Forms.FlowLayoutPanel()
        Me.NaviHide = New Fenvevo.Net.iControlNavi()
        Me.Submenu_Outside = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TitleImage = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel_left = New System.Windows.Forms.Panel()
        Me.Panel_right = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PanelMenuBG.SuspendLayout()
        Me.Submenu_inside.SuspendLayout()
        Me.Submenu_Outside.SuspendLayout()
        Me.TitleImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenuBG
        '
        Me.PanelMenuBG.BackColor = System.Drawing.Color.White
        Me.PanelMenuBG.Controls.Add(Me.PanelSubMenu)
        Me.PanelMenuBG.Controls.Add(Me.PanelMenu)
        Me.PanelMenuBG.Location = New System.Drawing.Point(0, 67)
        Me.PanelMenuBG.Name = "PanelMenuBG"
        Me.PanelMenuBG.Size = New System.Drawing.Size(781, 74)
        Me.PanelMenuBG.TabIndex = 10
        '
        'PanelSubMenu
        '
        Me.PanelSubMenu.Location = New System.Drawing.Point(0, 28)
        Me.PanelSubMenu.Name = "PanelSubMenu"
        Me.PanelSubMenu.Size = New System.Drawing.Size(781, 43)
        Me.PanelSubMenu.TabIndex = 7
        '
        'PanelMenu
        '
        Me.PanelMenu.BackgroundImage = CType(resources.GetObject("PanelMenu.BackgroundImage"), System.Drawing.Image)
        Me.PanelMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelMenu.Location = New System.Drawing.Point(1, 0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(778, 26)
        Me.PanelMenu.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(3, 254)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(34, 17)
        Me.Panel1.TabIndex = 21
        Me.Panel1.Visible = False
        '
        'lbMenuSwitch
        '
        Me.lbMenuSwitch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbMenuSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMenuSwitch.Image = CType(resources.GetObject("lbMenuSwitch.Image"), System.Drawing.Image)
        Me.lbMenuSwitch.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbMenuSwitch.Location = New System.Drawing.Point(7, 254)
        Me.lbMenuSwitch.Name = "lbMenuSwitch"
        Me.lbMenuSwitch.Size = New System.Drawing.Size(30, 13)
        Me.lbMenuSwitch.TabIndex = 0
        Me.lbMenuSwitch.Text = "... "
        Me.lbMenuSwitch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbMenuSwitch.Visible = False
        '
        'Submenu_inside
        '
        Me.Submenu_inside.BackColor = System.Drawing.Color.SteelBlue
        Me.Submenu_inside.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Submenu_inside.Controls.Add(Me.NaviHide)
        Me.Submenu_inside.Location = New System.Drawing.Point(1, 16)
        Me.Submenu_inside.Name = "Submenu_inside"
        Me.Submenu_inside.Size = New System.Drawing.Size(55, 106)
        Me.Submenu_inside.TabIndex = 4
        Me.Submenu_inside.Visible = False
        '
        'NaviHide
        '
        Me.NaviHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NaviHide.lbMenuText = "ซ่อน"
        Me.NaviHide.Location = New System.Drawing.Point(3, 2)
        Me.NaviHide.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.NaviHide.Name = "NaviHide"
        Me.NaviHide.Size = New System.Drawing.Size(50, 21)
        Me.NaviHide.TabIndex = 21
        '
        'Submenu_Outside
        '
        Me.Submenu_Outside.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Submenu_Outside.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Submenu_Outside.Controls.Add(Me.Submenu_inside)
        Me.Submenu_Outside.Controls.Add(Me.Label1)
        Me.Submenu_Outside.Location = New System.Drawing.Point(2, 96)
        Me.Submenu_Outside.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Submenu_Outside.Name = "Submenu_Outside"
        Me.Submenu_Outside.Size = New System.Drawing.Size(59, 123)
        Me.Submenu_Outside.TabIndex = 23
        Me.Submenu_Outside.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SkyBlue
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "เมนูเงินได้"
        '
        'TitleImage
        '
        Me.TitleImage.BackColor = System.Drawing.Color.DodgerBlue
        Me.TitleImage.BackgroundImage = CType(resources.GetObject("TitleImage.BackgroundImage"), System.Drawing.Image)
        Me.TitleImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TitleImage.Controls.Add(Me.Button6)
        Me.TitleImage.Controls.Add(Me.Button2)
        Me.TitleImage.Location = New System.Drawing.Point(3, 0)
        Me.TitleImage.Name = "TitleImage"
        Me.TitleImage.Size = New System.Drawing.Size(873, 67)
        Me.TitleImage.TabIndex = 2
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(782, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(22, 22)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = ":) บันทึกฉโนดที่ดิน"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(617, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(888, 48)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 19)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "AccReport"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(882, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(21, 18)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "^"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(882, 23)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 19)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "v"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Panel_left
        '
        Me.Panel_left.BackgroundImage = CType(resources.GetObject("Panel_left.BackgroundImage"), System.Drawing.Image)
        Me.Panel_left.Location = New System.Drawing.Point(969, 0)
        Me.Panel_left.Name = "Panel_left"
        Me.Panel_left.Size = New System.Drawing.Size(43, 67)
        Me.Panel_left.TabIndex = 12
        '
        'Panel_right
        '
        Me.Panel_right.BackgroundImage = CType(resources.GetObject("Panel_right.BackgroundImage"), System.Drawing.Image)
        Me.Panel_right.Location = New System.Drawing.Point(1018, 0)
        Me.Panel_right.Name = "Panel_right"
        Me.Panel_right.Size = New System.Drawing.Size(69, 67)
        Me.Panel_right.TabIndex = 12
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 93)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(905, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(58, 23)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "add navi"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(905, 23)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(58, 23)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "chk cr-x"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 527)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.lbMenuSwitch)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Submenu_Outside)
        Me.Controls.Add(Me.TitleImage)
        Me.Controls.Add(Me.Panel_left)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_right)
        Me.Controls.Add(Me.PanelMenuBG)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "version 3.01 - ปีภาษี 2558"
        Me.PanelMenuBG.ResumeLayout(False)
        Me.Submenu_inside.ResumeLayout(False)
        Me.Submenu_Outside.ResumeLayout(False)
        Me.TitleImage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TitleImage As System.Windows.Forms.Panel
    Friend WithEvents Submenu_inside As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelMenuBG As System.Windows.Forms.Panel
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents Panel_left As System.Windows.Forms.Panel
    Friend WithEvents Panel_right As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbMenuSwitch As System.Windows.Forms.Label
    Friend WithEvents NaviHide As Fenvevo.Net.iControlNavi
    Friend WithEvents Submenu_Outside As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PanelSubMenu As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button

End Class
