Partial Class Form1
	Inherits System.Windows.Forms.Form

	#Region "Windows フォーム デザイナで生成されたコード "

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Button3 As System.Windows.Forms.Button
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.RadioButton1 = New System.Windows.Forms.RadioButton
		Me.RadioButton2 = New System.Windows.Forms.RadioButton
		Me.Button3 = New System.Windows.Forms.Button
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(280, 200)
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(300, 8)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(100, 28)
		Me.Button1.Text = "楕円図"
		'
		'Button2
		'
		Me.Button2.Location = New System.Drawing.Point(300, 44)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(100, 28)
		Me.Button2.Text = "ビットマップ"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.RadioButton1)
		Me.GroupBox1.Controls.Add(Me.RadioButton2)
		Me.GroupBox1.Location = New System.Drawing.Point(300, 80)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(100, 84)
		Me.GroupBox1.Text = "表示"
		'
		'RadioButton1
		'
		Me.RadioButton1.Location = New System.Drawing.Point(8, 20)
		Me.RadioButton1.Name = "RadioButton1"
		Me.RadioButton1.Size = New System.Drawing.Size(88, 24)
		Me.RadioButton1.Text = "ストレッチ"
		'
		'RadioButton2
		'
		Me.RadioButton2.Checked = True
		Me.RadioButton2.Location = New System.Drawing.Point(8, 50)
		Me.RadioButton2.Name = "RadioButton2"
		Me.RadioButton2.Size = New System.Drawing.Size(88, 24)
		Me.RadioButton2.Text = "ノーマル"
		'
		'Button3
		'
		Me.Button3.Location = New System.Drawing.Point(300, 180)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(100, 28)
		Me.Button3.Text = "終了"
		'
		'Form1
		'
		Me.ClientSize = New System.Drawing.Size(408, 216)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Button3)
		Me.Name = "Form1"
		Me.Text = "円描画"
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub

	#End Region
End Class
