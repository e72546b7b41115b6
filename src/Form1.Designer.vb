<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Bt1 = New System.Windows.Forms.Button()
        Me.Bt2 = New System.Windows.Forms.Button()
        Me.Bt3 = New System.Windows.Forms.Button()
        Me.Bt4 = New System.Windows.Forms.Button()
        Me.Bt5 = New System.Windows.Forms.Button()
        Me.Bt6 = New System.Windows.Forms.Button()
        Me.Bt7 = New System.Windows.Forms.Button()
        Me.Bt8 = New System.Windows.Forms.Button()
        Me.Bt9 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(55, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(332, 22)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 22)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.Button1, "反映する")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 22)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "戻"
        Me.ToolTip1.SetToolTip(Me.Button2, "オリジナルに戻す")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Bt1
        '
        Me.Bt1.BackColor = System.Drawing.SystemColors.Control
        Me.Bt1.Location = New System.Drawing.Point(55, 36)
        Me.Bt1.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt1.Name = "Bt1"
        Me.Bt1.Size = New System.Drawing.Size(40, 22)
        Me.Bt1.TabIndex = 1
        Me.Bt1.UseVisualStyleBackColor = True
        '
        'Bt2
        '
        Me.Bt2.Location = New System.Drawing.Point(95, 36)
        Me.Bt2.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt2.Name = "Bt2"
        Me.Bt2.Size = New System.Drawing.Size(40, 22)
        Me.Bt2.TabIndex = 2
        Me.Bt2.UseVisualStyleBackColor = True
        '
        'Bt3
        '
        Me.Bt3.Location = New System.Drawing.Point(135, 36)
        Me.Bt3.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt3.Name = "Bt3"
        Me.Bt3.Size = New System.Drawing.Size(40, 22)
        Me.Bt3.TabIndex = 3
        Me.Bt3.UseVisualStyleBackColor = True
        '
        'Bt4
        '
        Me.Bt4.Location = New System.Drawing.Point(175, 36)
        Me.Bt4.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt4.Name = "Bt4"
        Me.Bt4.Size = New System.Drawing.Size(40, 22)
        Me.Bt4.TabIndex = 4
        Me.Bt4.UseVisualStyleBackColor = True
        '
        'Bt5
        '
        Me.Bt5.Location = New System.Drawing.Point(215, 36)
        Me.Bt5.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt5.Name = "Bt5"
        Me.Bt5.Size = New System.Drawing.Size(40, 22)
        Me.Bt5.TabIndex = 5
        Me.Bt5.UseVisualStyleBackColor = True
        '
        'Bt6
        '
        Me.Bt6.Location = New System.Drawing.Point(255, 36)
        Me.Bt6.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt6.Name = "Bt6"
        Me.Bt6.Size = New System.Drawing.Size(40, 22)
        Me.Bt6.TabIndex = 6
        Me.Bt6.UseVisualStyleBackColor = True
        '
        'Bt7
        '
        Me.Bt7.Location = New System.Drawing.Point(295, 36)
        Me.Bt7.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt7.Name = "Bt7"
        Me.Bt7.Size = New System.Drawing.Size(40, 22)
        Me.Bt7.TabIndex = 7
        Me.Bt7.UseVisualStyleBackColor = True
        '
        'Bt8
        '
        Me.Bt8.Location = New System.Drawing.Point(335, 36)
        Me.Bt8.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt8.Name = "Bt8"
        Me.Bt8.Size = New System.Drawing.Size(40, 22)
        Me.Bt8.TabIndex = 8
        Me.Bt8.UseVisualStyleBackColor = True
        '
        'Bt9
        '
        Me.Bt9.Location = New System.Drawing.Point(375, 36)
        Me.Bt9.Margin = New System.Windows.Forms.Padding(0)
        Me.Bt9.Name = "Bt9"
        Me.Bt9.Size = New System.Drawing.Size(40, 22)
        Me.Bt9.TabIndex = 9
        Me.Bt9.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.AutoSize = True
        Me.Button12.Location = New System.Drawing.Point(393, 8)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(22, 22)
        Me.Button12.TabIndex = 12
        Me.Button12.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button12, "設定")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(74, 140)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(52, 19)
        Me.TextBox2.TabIndex = 14
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(74, 165)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(52, 19)
        Me.TextBox3.TabIndex = 15
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(164, 165)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(52, 19)
        Me.TextBox4.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ボタン表示"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "追記文字"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(132, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "＜＞"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "編集対象"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(74, 113)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(52, 19)
        Me.TextBox5.TabIndex = 13
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(233, 152)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(130, 32)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "設定終了"
        Me.ToolTip1.SetToolTip(Me.Button4, "設定を終了し打ち替えモードに")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(376, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(245, 89)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 16)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "寸法値打ち替え時色変更"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(243, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "色番号"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(295, 118)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(68, 20)
        Me.ComboBox1.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "編集するボタンを選択"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(376, 152)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 32)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(308, 194)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(97, 31)
        Me.Button5.TabIndex = 21
        Me.Button5.Text = "OK(&C)"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 228)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Bt8)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Bt9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bt1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Bt2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Bt7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Bt3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Bt5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bt6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Bt4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "寸法編集"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Bt1 As System.Windows.Forms.Button
    Friend WithEvents Bt2 As System.Windows.Forms.Button
    Friend WithEvents Bt3 As System.Windows.Forms.Button
    Friend WithEvents Bt4 As System.Windows.Forms.Button
    Friend WithEvents Bt5 As System.Windows.Forms.Button
    Friend WithEvents Bt6 As System.Windows.Forms.Button
    Friend WithEvents Bt7 As System.Windows.Forms.Button
    Friend WithEvents Bt8 As System.Windows.Forms.Button
    Friend WithEvents Bt9 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button

End Class
