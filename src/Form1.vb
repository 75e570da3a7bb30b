' Draws a captioned yellow ellipse with a blue outline into a picture box, loads a fixed bitmap
' into the same box, switches image stretching, and closes the form. Once the first button sets
' the flag, each form repaint refreshes the box and draws again, because drawing goes onto the
' box's surface rather than its image and is lost on refresh.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays False until the first button is clicked, so Paint draws nothing before then.
    ''' </summary>
    Dim drawflag As Boolean		 '楕円を書く時にTrue

    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '[楕円図]の処理

        drawflag = True			 'マウスダウンを有効にする
        Call GraphicsRedraw()			 '再描画の処理

    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If drawflag Then
            ' Refresh repaints the box synchronously first, so the ellipse drawn afterwards is not
            ' wiped by the box's own repaint.
            PictureBox1.Refresh()			 '再描画
            Call GraphicsRedraw()			 '再描画の処理
        End If
    End Sub

    Private Sub GraphicsRedraw()
        'ピクチャボックスのグラフィックスオブジェクトを取得
        Dim myGra As Graphics = PictureBox1.CreateGraphics()
        Dim myBrush As New SolidBrush(Color.Red)
        Dim myPen As New Pen(Color.Blue, 2)
        Dim myFont As New Font("MS UI Gothic", 12, FontStyle.Bold)

        'テキストの表示
        myGra.DrawString("楕円を描画しています", _
        myFont, _
        myBrush, 50, 25)

        '黄色で円内を塗りつぶす
        myBrush.Color = Color.Yellow
        ' The bounding rectangle is 150 by 100 at (50,50), centring the ellipse at (125,100); the
        ' outline uses the same rectangle.
        myGra.FillEllipse(myBrush, 50, 50, 150, 100)

        '青色で円を書く
        myGra.DrawEllipse(myPen, 50, 50, 150, 100)

        '描画に使ったオブジェクトを解放
        myFont.Dispose()
        myPen.Dispose()
        myBrush.Dispose()
        myGra.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'ピクチャボックスにｂｍｐを読み込む
        Try
            Dim oldImage As Image = PictureBox1.Image
            ' The old image is disposed only after the new one loads, so on failure the box keeps
            ' showing the previous image.
            PictureBox1.Image = Image.FromFile("c:\windows\フィッシング.bmp")
            If Not oldImage Is Nothing Then oldImage.Dispose()		 '前の画像を解放
        Catch
            'エラー時の表示
            MsgBox("「C:\Windows\フィッシング.bmp」が見つかりませんでした。", _
            MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        'ピクチャボックスの表示を合わせる
        If RadioButton1.Checked Then
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            PictureBox1.SizeMode = PictureBoxSizeMode.Normal
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        '[終了]の処理

        Me.Close()				 'Formを閉じる
    End Sub
End Class
