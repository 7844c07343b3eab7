''' <summary>
''' Checks two display helpers: the shutter speed text built from a numerator and a denominator, and
''' AutoGraphics drawing on a PictureBox's image.
''' </summary>
Public Class ViewUtilTests

    <Fact>
    Public Sub ShutterSpeedConv_LongFractionAndZero()
        ' Over a quarter second: seconds, cut to two decimals.
        Assert.Equal("0.33", Pub_ShutterSpeedConv(1, 3))
        Assert.Equal("30", Pub_ShutterSpeedConv(30, 1))
        ' A quarter second or less: 1/n.
        Assert.Equal("1/4", Pub_ShutterSpeedConv(1, 4))
        ' 10/1250 is 0.008, which is at most a quarter second, so the text is 1/(1250/10), that is
        ' 1/125.
        Assert.Equal("1/125", Pub_ShutterSpeedConv(10, 1250))
        ' A zero denominator counts as 1.
        Assert.Equal("2", Pub_ShutterSpeedConv(2, 0))
    End Sub

    <Fact>
    Public Sub AutoGraphics_MakesOrUsesImage()
        Using Pic As New PictureBox With {.Size = New Size(40, 30)}
            Using G As Graphics = AutoGraphics(Pic)
                G.Clear(Color.Red)
            End Using
            Assert.Equal(Pic.ClientRectangle.Size, Pic.Image.Size)
            Dim Image As Image = Pic.Image

            ' The second call reuses the image the first call made at the client size, so the red
            ' fill stays under the new blue pixel.
            Using G As Graphics = AutoGraphics(Pic)
                G.FillRectangle(Brushes.Blue, 0, 0, 1, 1)
            End Using
            Assert.Same(Image, Pic.Image)
            Assert.Equal(Color.Blue.ToArgb(), CType(Pic.Image, Bitmap).GetPixel(0, 0).ToArgb())
            Assert.Equal(Color.Red.ToArgb(), CType(Pic.Image, Bitmap).GetPixel(5, 5).ToArgb())
        End Using
    End Sub

End Class
