<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HeightH = New System.Windows.Forms.TextBox()
        Me.SpecificG = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox()
        Me.SafeSpecificG = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SafeHeightH = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Radius = New System.Windows.Forms.TextBox()
        Me.EllipseL = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EllipseS = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RectangleW = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RectangleL = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label1.Location = New System.Drawing.Point(269, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(329, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "浮柱體安定計算    王大明   2022/06/17"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BackColor = System.Drawing.SystemColors.Info
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Items.AddRange(New Object() {"Circle", "Ellipse", "Rectangle"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(39, 208)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(173, 85)
        Me.CheckedListBox1.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Button2.Location = New System.Drawing.Point(564, 314)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 38)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "重新輸入"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label3.Location = New System.Drawing.Point(549, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "3  輸入浮體已知條件"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(593, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "安定條件"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(537, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 23)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "浮體高度(m)H="
        Me.Label10.Visible = False
        '
        'HeightH
        '
        Me.HeightH.BackColor = System.Drawing.SystemColors.Info
        Me.HeightH.Location = New System.Drawing.Point(681, 96)
        Me.HeightH.Name = "HeightH"
        Me.HeightH.Size = New System.Drawing.Size(61, 30)
        Me.HeightH.TabIndex = 20
        Me.HeightH.Visible = False
        '
        'SpecificG
        '
        Me.SpecificG.BackColor = System.Drawing.SystemColors.Info
        Me.SpecificG.Location = New System.Drawing.Point(681, 92)
        Me.SpecificG.Name = "SpecificG"
        Me.SpecificG.Size = New System.Drawing.Size(61, 30)
        Me.SpecificG.TabIndex = 63
        Me.SpecificG.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(570, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 23)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "浮體比重S="
        Me.Label31.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Desktop
        Me.Button4.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Button4.Location = New System.Drawing.Point(564, 259)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(111, 38)
        Me.Button4.TabIndex = 67
        Me.Button4.Text = "4   計    算"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label2.Location = New System.Drawing.Point(30, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 23)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "2  選定斷面形狀(打鉤√)"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(762, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(265, 305)
        Me.PictureBox2.TabIndex = 69
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(229, 208)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 140)
        Me.PictureBox1.TabIndex = 136
        Me.PictureBox1.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label36.Location = New System.Drawing.Point(51, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(236, 23)
        Me.Label36.TabIndex = 137
        Me.Label36.Text = "1  選定已知條件(擇一打鉤√)"
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.BackColor = System.Drawing.SystemColors.Info
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Items.AddRange(New Object() {"Ciylinder Height", "Ciylinder Specific Gravity"})
        Me.CheckedListBox2.Location = New System.Drawing.Point(39, 96)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(248, 58)
        Me.CheckedListBox2.TabIndex = 138
        '
        'SafeSpecificG
        '
        Me.SafeSpecificG.BackColor = System.Drawing.SystemColors.Window
        Me.SafeSpecificG.Location = New System.Drawing.Point(681, 197)
        Me.SafeSpecificG.Name = "SafeSpecificG"
        Me.SafeSpecificG.Size = New System.Drawing.Size(61, 30)
        Me.SafeSpecificG.TabIndex = 142
        Me.SafeSpecificG.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(521, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 23)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "安定浮體比重S=>"
        Me.Label5.Visible = False
        '
        'SafeHeightH
        '
        Me.SafeHeightH.BackColor = System.Drawing.SystemColors.Window
        Me.SafeHeightH.Location = New System.Drawing.Point(681, 197)
        Me.SafeHeightH.Name = "SafeHeightH"
        Me.SafeHeightH.Size = New System.Drawing.Size(61, 30)
        Me.SafeHeightH.TabIndex = 140
        Me.SafeHeightH.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(492, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(187, 23)
        Me.Label6.TabIndex = 139
        Me.Label6.Text = "安定浮體高度(m)H<="
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.Label7.Location = New System.Drawing.Point(329, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 23)
        Me.Label7.TabIndex = 143
        Me.Label7.Text = "2  輸入柱體斷面尺寸"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(311, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 23)
        Me.Label8.TabIndex = 144
        Me.Label8.Text = "圓形半徑(m)R="
        Me.Label8.Visible = False
        '
        'Radius
        '
        Me.Radius.BackColor = System.Drawing.SystemColors.Info
        Me.Radius.Location = New System.Drawing.Point(451, 95)
        Me.Radius.Name = "Radius"
        Me.Radius.Size = New System.Drawing.Size(66, 30)
        Me.Radius.TabIndex = 145
        Me.Radius.Visible = False
        '
        'EllipseL
        '
        Me.EllipseL.BackColor = System.Drawing.SystemColors.Info
        Me.EllipseL.Location = New System.Drawing.Point(451, 95)
        Me.EllipseL.Name = "EllipseL"
        Me.EllipseL.Size = New System.Drawing.Size(66, 30)
        Me.EllipseL.TabIndex = 147
        Me.EllipseL.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(313, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 23)
        Me.Label9.TabIndex = 146
        Me.Label9.Text = "橢圓長徑(m)b="
        Me.Label9.Visible = False
        '
        'EllipseS
        '
        Me.EllipseS.BackColor = System.Drawing.SystemColors.Info
        Me.EllipseS.Location = New System.Drawing.Point(451, 130)
        Me.EllipseS.Name = "EllipseS"
        Me.EllipseS.Size = New System.Drawing.Size(66, 30)
        Me.EllipseS.TabIndex = 149
        Me.EllipseS.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(310, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 23)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "橢圓短徑(m)a="
        Me.Label11.Visible = False
        '
        'RectangleW
        '
        Me.RectangleW.BackColor = System.Drawing.SystemColors.Info
        Me.RectangleW.Location = New System.Drawing.Point(450, 131)
        Me.RectangleW.Name = "RectangleW"
        Me.RectangleW.Size = New System.Drawing.Size(66, 30)
        Me.RectangleW.TabIndex = 153
        Me.RectangleW.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(331, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 23)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "矩形寬(m)b="
        Me.Label12.Visible = False
        '
        'RectangleL
        '
        Me.RectangleL.BackColor = System.Drawing.SystemColors.Info
        Me.RectangleL.Location = New System.Drawing.Point(451, 95)
        Me.RectangleL.Name = "RectangleL"
        Me.RectangleL.Size = New System.Drawing.Size(66, 30)
        Me.RectangleL.TabIndex = 151
        Me.RectangleL.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(328, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 23)
        Me.Label13.TabIndex = 150
        Me.Label13.Text = "矩形長(m)a="
        Me.Label13.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 391)
        Me.Controls.Add(Me.RectangleW)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RectangleL)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.EllipseS)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.EllipseL)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Radius)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SafeSpecificG)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SafeHeightH)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckedListBox2)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.SpecificG)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.HeightH)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents HeightH As TextBox
    Friend WithEvents SpecificG As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CheckedListBox2 As CheckedListBox
    Friend WithEvents SafeSpecificG As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents SafeHeightH As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Radius As TextBox
    Friend WithEvents EllipseL As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents EllipseS As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents RectangleW As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents RectangleL As TextBox
    Friend WithEvents Label13 As Label
End Class
