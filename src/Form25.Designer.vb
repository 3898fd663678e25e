<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form25
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form25))
        Button1 = New Button()
        Button2 = New Button()
        Label1 = New Label()
        Label2 = New Label()
        Button3 = New Button()
        PictureBox1 = New PictureBox()
        Label3 = New Label()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Button1
        ' 
        Button1.Anchor = AnchorStyles.Top
        Button1.Font = New Font("HG創英角ﾎﾟｯﾌﾟ体", 24F, FontStyle.Italic, GraphicsUnit.Point, CByte(128))
        Button1.ForeColor = Color.Blue
        Button1.Location = New Point(223, 111)
        Button1.Name = "Button1"
        Button1.Size = New Size(276, 149)
        Button1.TabIndex = 0
        Button1.Text = "いれる"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Button2
        ' 
        Button2.Anchor = AnchorStyles.Top
        Button2.Font = New Font("HG創英角ﾎﾟｯﾌﾟ体", 24F, FontStyle.Italic, GraphicsUnit.Point, CByte(128))
        Button2.ForeColor = Color.Red
        Button2.Location = New Point(551, 111)
        Button2.Name = "Button2"
        Button2.Size = New Size(276, 149)
        Button2.TabIndex = 0
        Button2.Text = "いれない"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Top
        Label1.AutoSize = True
        Label1.Font = New Font("MS UI Gothic", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(128))
        Label1.Location = New Point(240, 41)
        Label1.Name = "Label1"
        Label1.Size = New Size(570, 33)
        Label1.TabIndex = 2
        Label1.Text = "写真に撮影した日の日付けをいれますか？"
        ' 
        ' Label2
        ' 
        Label2.Anchor = AnchorStyles.Top
        Label2.AutoSize = True
        Label2.Font = New Font("MS UI Gothic", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(128))
        Label2.Location = New Point(179, 284)
        Label2.Name = "Label2"
        Label2.Size = New Size(618, 294)
        Label2.TabIndex = 2
        Label2.Text = resources.GetString("Label2.Text")
        ' 
        ' Button3
        ' 
        Button3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Button3.Font = New Font("MS UI Gothic", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(128))
        Button3.ForeColor = Color.Red
        Button3.Location = New Point(32, 504)
        Button3.Name = "Button3"
        Button3.Size = New Size(104, 82)
        Button3.TabIndex = 5
        Button3.Text = "もどる"
        Button3.UseVisualStyleBackColor = True
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Anchor = AnchorStyles.Top
        PictureBox1.BackgroundImage = My.Resources.Resources.IMG_0242
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        PictureBox1.Location = New Point(651, 279)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(370, 263)
        PictureBox1.TabIndex = 1
        PictureBox1.TabStop = False
        ' 
        ' Label3
        ' 
        Label3.Anchor = AnchorStyles.Top
        Label3.AutoSize = True
        Label3.Font = New Font("MS UI Gothic", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(128))
        Label3.ForeColor = Color.Red
        Label3.Location = New Point(336, 589)
        Label3.Name = "Label3"
        Label3.Size = New Size(711, 24)
        Label3.TabIndex = 6
        Label3.Text = "※画像の読み取り中です。メディアを取り外さないようにおねがいします。"
        ' 
        ' Form25
        ' 
        AutoScaleDimensions = New SizeF(6F, 12F)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        ClientSize = New Size(1059, 616)
        ControlBox = False
        Controls.Add(Label3)
        Controls.Add(Button3)
        Controls.Add(PictureBox1)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Name = "Form25"
        Text = "日付を写真に入れ込みますか？"
        TopMost = True
        WindowState = FormWindowState.Maximized
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label3 As Label
End Class
