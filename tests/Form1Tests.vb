''' <summary>
''' Tests drive a shown Form1 through its controls' PerformClick and use Settle to pump messages so
''' that painting and timers run before the assertions. Drawing is checked by copying one screen
''' pixel at PictureBox1's centre, so the form must be visible and uncovered. Windows that appear
''' during a call are closed from a Timer tick. The bitmap test writes a file to a fixed path and
''' deletes it again.
''' </summary>
Public Class Form1Tests
    Const BmpPath As String = "c:\windows\フィッシング.bmp"

    Private Shared Function Shown() As Form1
        Dim f As New Form1
        f.Show()
        Settle()
        Return f
    End Function

    ''' <summary>
    ''' Twenty rounds of DoEvents with 25 ms sleeps give queued paint and timer messages about half
    ''' a second to run.
    ''' </summary>
    Private Shared Sub Settle()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
    End Sub

    ''' <summary>
    ''' Find also searches nested controls; indexing (0) throws when no control has the name, and
    ''' CType throws when the control is not a T.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As Form1, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function CentrePixel(f As Form1) As Color
        ' The point is in the box's client coordinates and is converted to screen coordinates,
        ' because CopyFromScreen reads the desktop, where windows in front would change the
        ' result.
        Dim p As Point = Ctl(Of PictureBox)(f, "PictureBox1").PointToScreen(New Point(125, 100))
        Using b As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(b)
            g.CopyFromScreen(p, Point.Empty, New Size(1, 1))
            Return b.GetPixel(0, 0)
        End Using
    End Function

    <Fact>
    Public Sub Main_OpensForm1()
        Dim seen As Form = Nothing
        Dim t As New Timer With {.Interval = 200}
        ' The tick runs while Main is running; it records and closes the first open form so that
        ' Main returns and the assertion can inspect it.
        AddHandler t.Tick, Sub()
                               t.Stop()
                               seen = Application.OpenForms(0)
                               seen.Close()
                           End Sub
        t.Start()
        Form1.Main()
        Assert.IsType(Of Form1)(seen)
    End Sub

    <Fact>
    Public Sub Button1_DrawsEllipse_AndRepaintDrawsItAgain()
        Using f As Form1 = Shown()
            f.Refresh()
            Settle()
            ' The centre must not already be yellow, or the later checks would pass trivially.
            Assert.NotEqual(Color.Yellow.ToArgb(), CentrePixel(f).ToArgb())
            Ctl(Of Button)(f, "Button1").PerformClick()
            Settle()
            Assert.Equal(Color.Yellow.ToArgb(), CentrePixel(f).ToArgb())
            ' A forced repaint checks that the ellipse is drawn again rather than left on screen
            ' once.
            f.Refresh()
            Settle()
            Assert.Equal(Color.Yellow.ToArgb(), CentrePixel(f).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Button2_LoadsBitmap_OrShowsMessageAndKeepsImage()
        Using f As Form1 = Shown(), bmp As New Bitmap(30, 20)
            Dim box = Ctl(Of PictureBox)(f, "PictureBox1")
            bmp.Save(BmpPath, Imaging.ImageFormat.Bmp)
            Ctl(Of Button)(f, "Button2").PerformClick()
            ' Deleting the file straight after the first click means the second click finds no
            ' bitmap.
            IO.File.Delete(BmpPath)
            Assert.Equal(New Size(30, 20), box.Image.Size)

            Dim kept As Image = box.Image, shown As Integer = 0
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' Only the first form other than f is counted and closed, so
                                   ' shown is 1 when a window appeared.
                                   For Each o As Form In Application.OpenForms
                                       If o IsNot f Then shown += 1 : o.Close() : t.Stop() : Exit For
                                   Next
                               End Sub
            t.Start()
            Ctl(Of Button)(f, "Button2").PerformClick()
            t.Stop()
            Assert.Equal(1, shown)
            Assert.Same(kept, box.Image)
        End Using
    End Sub

    <Fact>
    Public Sub RadioButtons_SetDisplayMode()
        Using f As Form1 = Shown()
            Dim box = Ctl(Of PictureBox)(f, "PictureBox1")
            Ctl(Of RadioButton)(f, "RadioButton1").PerformClick()
            Assert.Equal(PictureBoxSizeMode.StretchImage, box.SizeMode)
            Ctl(Of RadioButton)(f, "RadioButton2").PerformClick()
            Assert.Equal(PictureBoxSizeMode.Normal, box.SizeMode)
        End Using
    End Sub

    <Fact>
    Public Sub Button3_ClosesForm()
        Using f As Form1 = Shown()
            Ctl(Of Button)(f, "Button3").PerformClick()
            Settle()
            ' Closing a form shown with Show disposes it, so IsDisposed proves Button3 closed it.
            Assert.True(f.IsDisposed)
        End Using
    End Sub
End Class
