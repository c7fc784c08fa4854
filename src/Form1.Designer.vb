<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Takeshi = New System.Windows.Forms.PictureBox
        Me.Face1 = New System.Windows.Forms.PictureBox
        Me.Face2 = New System.Windows.Forms.PictureBox
        Me.Face3 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Takeshi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Face1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Face2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Face3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Takeshi
        '
        Me.Takeshi.Image = CType(resources.GetObject("Takeshi.Image"), System.Drawing.Image)
        Me.Takeshi.Location = New System.Drawing.Point(88, 100)
        Me.Takeshi.Name = "Takeshi"
        Me.Takeshi.Size = New System.Drawing.Size(80, 150)
        Me.Takeshi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Takeshi.TabIndex = 0
        Me.Takeshi.TabStop = False
        '
        'Face1
        '
        Me.Face1.Image = CType(resources.GetObject("Face1.Image"), System.Drawing.Image)
        Me.Face1.Location = New System.Drawing.Point(280, 28)
        Me.Face1.Name = "Face1"
        Me.Face1.Size = New System.Drawing.Size(80, 60)
        Me.Face1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Face1.TabIndex = 1
        Me.Face1.TabStop = False
        Me.Face1.Visible = False
        '
        'Face2
        '
        Me.Face2.Image = CType(resources.GetObject("Face2.Image"), System.Drawing.Image)
        Me.Face2.Location = New System.Drawing.Point(280, 92)
        Me.Face2.Name = "Face2"
        Me.Face2.Size = New System.Drawing.Size(80, 60)
        Me.Face2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Face2.TabIndex = 1
        Me.Face2.TabStop = False
        Me.Face2.Visible = False
        '
        'Face3
        '
        Me.Face3.Image = CType(resources.GetObject("Face3.Image"), System.Drawing.Image)
        Me.Face3.Location = New System.Drawing.Point(280, 156)
        Me.Face3.Name = "Face3"
        Me.Face3.Size = New System.Drawing.Size(80, 60)
        Me.Face3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Face3.TabIndex = 1
        Me.Face3.TabStop = False
        Me.Face3.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(252, 88)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(196, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 20)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "次へ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(180, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 20)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "起こす"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(254, 252)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Face3)
        Me.Controls.Add(Me.Face2)
        Me.Controls.Add(Me.Face1)
        Me.Controls.Add(Me.Takeshi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "武士の１分"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Gray
        CType(Me.Takeshi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Face1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Face2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Face3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Takeshi As System.Windows.Forms.PictureBox
    Friend WithEvents Face1 As System.Windows.Forms.PictureBox
    Friend WithEvents Face2 As System.Windows.Forms.PictureBox
    Friend WithEvents Face3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
