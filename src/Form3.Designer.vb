<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox10 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox13 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox14 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox15 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox16 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox17 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox18 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 23)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(259, 96)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 136)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(259, 96)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(12, 238)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(259, 96)
        Me.RichTextBox3.TabIndex = 0
        Me.RichTextBox3.Text = "[HDR]" & Global.Microsoft.VisualBasic.ChrW(10) & "GEN REV = 01.00" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "GEN CRT = FLinkNeo注文システムVer.1.0""" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "GEN DTM = 2008.07.16.15.48.03" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "VUQ RGN = BGN" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "VUQ VER = 01.00" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "PRT PCH = 002" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "VUQ RGN = END"
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Location = New System.Drawing.Point(287, 23)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(180, 73)
        Me.RichTextBox4.TabIndex = 0
        Me.RichTextBox4.Text = ""
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(487, 23)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(180, 73)
        Me.RichTextBox5.TabIndex = 0
        Me.RichTextBox5.Text = ""
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Location = New System.Drawing.Point(287, 102)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(180, 72)
        Me.RichTextBox6.TabIndex = 0
        Me.RichTextBox6.Text = ""
        '
        'RichTextBox7
        '
        Me.RichTextBox7.Location = New System.Drawing.Point(487, 102)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(180, 72)
        Me.RichTextBox7.TabIndex = 0
        Me.RichTextBox7.Text = ""
        '
        'RichTextBox8
        '
        Me.RichTextBox8.Location = New System.Drawing.Point(287, 180)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.Size = New System.Drawing.Size(180, 71)
        Me.RichTextBox8.TabIndex = 0
        Me.RichTextBox8.Text = ""
        '
        'RichTextBox9
        '
        Me.RichTextBox9.Location = New System.Drawing.Point(487, 180)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.Size = New System.Drawing.Size(180, 71)
        Me.RichTextBox9.TabIndex = 0
        Me.RichTextBox9.Text = ""
        '
        'RichTextBox10
        '
        Me.RichTextBox10.Location = New System.Drawing.Point(287, 257)
        Me.RichTextBox10.Name = "RichTextBox10"
        Me.RichTextBox10.Size = New System.Drawing.Size(180, 70)
        Me.RichTextBox10.TabIndex = 0
        Me.RichTextBox10.Text = ""
        '
        'RichTextBox11
        '
        Me.RichTextBox11.Location = New System.Drawing.Point(487, 257)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.Size = New System.Drawing.Size(180, 70)
        Me.RichTextBox11.TabIndex = 0
        Me.RichTextBox11.Text = ""
        '
        'RichTextBox12
        '
        Me.RichTextBox12.Location = New System.Drawing.Point(287, 333)
        Me.RichTextBox12.Name = "RichTextBox12"
        Me.RichTextBox12.Size = New System.Drawing.Size(180, 70)
        Me.RichTextBox12.TabIndex = 0
        Me.RichTextBox12.Text = ""
        '
        'RichTextBox13
        '
        Me.RichTextBox13.Location = New System.Drawing.Point(487, 333)
        Me.RichTextBox13.Name = "RichTextBox13"
        Me.RichTextBox13.Size = New System.Drawing.Size(180, 70)
        Me.RichTextBox13.TabIndex = 0
        Me.RichTextBox13.Text = ""
        '
        'RichTextBox14
        '
        Me.RichTextBox14.Location = New System.Drawing.Point(12, 340)
        Me.RichTextBox14.Name = "RichTextBox14"
        Me.RichTextBox14.Size = New System.Drawing.Size(259, 122)
        Me.RichTextBox14.TabIndex = 1
        Me.RichTextBox14.Text = ""
        '
        'RichTextBox15
        '
        Me.RichTextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox15.Location = New System.Drawing.Point(293, 415)
        Me.RichTextBox15.Name = "RichTextBox15"
        Me.RichTextBox15.Size = New System.Drawing.Size(373, 46)
        Me.RichTextBox15.TabIndex = 2
        Me.RichTextBox15.Text = ""
        '
        'RichTextBox16
        '
        Me.RichTextBox16.Location = New System.Drawing.Point(676, 26)
        Me.RichTextBox16.Name = "RichTextBox16"
        Me.RichTextBox16.Size = New System.Drawing.Size(79, 285)
        Me.RichTextBox16.TabIndex = 3
        Me.RichTextBox16.Text = ""
        '
        'RichTextBox17
        '
        Me.RichTextBox17.Location = New System.Drawing.Point(675, 328)
        Me.RichTextBox17.Name = "RichTextBox17"
        Me.RichTextBox17.Size = New System.Drawing.Size(79, 133)
        Me.RichTextBox17.TabIndex = 4
        Me.RichTextBox17.Text = ""
        '
        'RichTextBox18
        '
        Me.RichTextBox18.Location = New System.Drawing.Point(344, 304)
        Me.RichTextBox18.Name = "RichTextBox18"
        Me.RichTextBox18.Size = New System.Drawing.Size(180, 70)
        Me.RichTextBox18.TabIndex = 0
        Me.RichTextBox18.Text = ""
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 474)
        Me.Controls.Add(Me.RichTextBox17)
        Me.Controls.Add(Me.RichTextBox16)
        Me.Controls.Add(Me.RichTextBox15)
        Me.Controls.Add(Me.RichTextBox14)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox13)
        Me.Controls.Add(Me.RichTextBox18)
        Me.Controls.Add(Me.RichTextBox12)
        Me.Controls.Add(Me.RichTextBox11)
        Me.Controls.Add(Me.RichTextBox10)
        Me.Controls.Add(Me.RichTextBox9)
        Me.Controls.Add(Me.RichTextBox8)
        Me.Controls.Add(Me.RichTextBox7)
        Me.Controls.Add(Me.RichTextBox6)
        Me.Controls.Add(Me.RichTextBox5)
        Me.Controls.Add(Me.RichTextBox4)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox8 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox9 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox10 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox11 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox12 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox13 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox14 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox15 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox16 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox17 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox18 As System.Windows.Forms.RichTextBox
End Class
