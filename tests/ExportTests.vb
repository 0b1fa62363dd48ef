Imports LMHypKernelWrp11

''' <summary>
''' Drawing on the canvas and the HTML, CSS and DHTML export of loaded objects.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own kernel and its own temp
    ''' folder.
    ''' </summary>
    Private ReadOnly kernel As New CLMKernel()

    Public Sub New()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        ' The folder must exist because CSS export renders images beneath the page's folder.
        kernel.CurrentHTMLName = IO.Path.Combine(folder, "index.html")
    End Sub

    Private Shared Function Drawn(ByVal obj As LMSocial.OBJSocial) As Bitmap
        Dim bmp As New Bitmap(300, 300)
        Using g = Graphics.FromImage(bmp)
            ' Drawn with its top-left at (10, 20), so every pixel checked below is offset from
            ' that origin.
            obj.Draw(g, 10, 20, obj.m_objectwrp.w, obj.m_objectwrp.h)
        End Using
        Return bmp
    End Function

    <Fact>
    Public Sub DrawPaintsBorderBackgroundAndButtons()
        Dim bmp = Drawn(LoadSocial(kernel, Block(2, 0, True, "fb", "tw")))

        ' One pixel inside the 2 px border, which is GlobalColor2, black in the palette.
        Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(11, 21).ToArgb())
        ' Past the border, the background is GlobalColor3, red in the palette.
        Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(15, 25).ToArgb())
        ' the first button at border + padding, the second 60 + 5 px below it
        Assert.Equal(Color.FromArgb(59, 89, 152).ToArgb(), bmp.GetPixel(25, 35).ToArgb())
        Assert.Equal(Color.FromArgb(85, 172, 238).ToArgb(), bmp.GetPixel(25, 35 + 65).ToArgb())
    End Sub

    <Fact>
    Public Sub DrawHorizontalBottomAlignsButtons()
        ' With border 0, buttons start after the 10 px padding, at (20, 30).
        Dim bmp = Drawn(LoadSocial(kernel, Block(0, 0, False, "tu", "fb")))

        ' Tumblr is 20 px high in a 60 px row: above it is background, at its foot the button
        Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(35, 35).ToArgb())
        ' The row's foot is 30 + 60 = 90, so the 20 px Tumblr button spans 70 to 90 and row 85
        ' lies on it.
        Assert.Equal(Color.FromArgb(53, 70, 92).ToArgb(), bmp.GetPixel(35, 85).ToArgb())
        ' Facebook begins after origin 10, padding 10, Tumblr's 81 px width and a 5 px gap; 2 px
        ' further in lands on it.
        Assert.Equal(Color.FromArgb(59, 89, 152).ToArgb(), bmp.GetPixel(10 + 10 + 81 + 5 + 2, 35).ToArgb())
    End Sub

    <Fact>
    Public Sub DrawEmptyPanelPaintsShareImage()
        Dim obj = NewSocial(kernel)
        Dim bmp = Drawn(obj)

        ' An empty panel draws a 73 px grey square, so (10, 20) to (82, 92) is filled and (83, 93)
        ' is still transparent.
        Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), bmp.GetPixel(10, 20).ToArgb())
        Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), bmp.GetPixel(82, 92).ToArgb())
        Assert.Equal(0, bmp.GetPixel(83, 93).A)

        Dim thumb As New Bitmap(10, 10)
        ' The thumbnail of an empty panel is grey too.
        obj.DrawThumbnail(Graphics.FromImage(thumb), 10, 10)
        Assert.Equal(Color.FromArgb(200, 200, 200).ToArgb(), thumb.GetPixel(5, 5).ToArgb())
    End Sub

    <Fact>
    Public Sub BackgroundImageFollowsGradientStyle()
        ' Style 0 is a solid fill, so opposite corners match.
        Dim solid As New Bitmap(LoadSocial(kernel, Block(0, 0, True, "fb")).Export2DImageToFile("GlobalColor3"))
        Assert.Equal(solid.GetPixel(0, 0), solid.GetPixel(solid.Width - 1, solid.Height - 1))

        ' Style 1 changes colour across the width only, so a column is uniform and a row is not.
        Dim horizontal As New Bitmap(LoadSocial(kernel, Block(0, 1, True, "fb")).Export2DImageToFile("GlobalColor3"))
        Assert.Equal(horizontal.GetPixel(0, 0), horizontal.GetPixel(0, horizontal.Height - 1))
        Assert.NotEqual(horizontal.GetPixel(0, 0), horizontal.GetPixel(horizontal.Width - 1, 0))
    End Sub

    <Fact>
    Public Sub CssPointsAtRenderedBackgroundAndBorder()
        Dim obj = LoadSocial(kernel, Block(2, 0, True, "fb"))
        ' ExportCSSObject gets z-index 3, left 5, top 6, width 94 and height 104.
        Dim css = String.Join(vbLf, Exported(Sub(fio) obj.ExportCSSObject(fio, "", "", "obj1", 3, True, 5, 6, 94, 104)))

        Assert.Contains("#obj1 { position:absolute; left:5px; top:6px; width:94px; height:104px; z-index:3;", css)
        ' The background image is named from the page name, the user id and "default", saved in an
        ' images folder beside the page.
        Assert.Contains("url( images/index_obj1default.png)", css)
        Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(kernel.CurrentHTMLName), "images", "index_obj1default.png")))
        Assert.Contains("border:solid 2px; border-color:rgb( 0,0,0) ;", css)
        Assert.Contains("#obj1 ul { padding: 0;", css)

        obj = LoadSocial(kernel, Block(0, 0, True, "fb"))
        ' With border width 0, no border rule is written at all.
        Assert.DoesNotContain("border:", String.Join(vbLf, Exported(Sub(fio) obj.ExportCSSObject(fio, "", "", "obj1", 3, True, 5, 6, 94, 104))))
    End Sub

    <Fact>
    Public Sub HtmlVerticalListsNetworksInOrder()
        Dim obj = LoadSocial(kernel, Block(0, 0, True, "tw", "fb"))
        ' strFrameEnd is written after the closing div.
        Dim html = Exported(Sub(fio) obj.ExportHTMLLayoutObjectPre(fio, "", "</a>", "", "obj1", 0))

        ' A vertical panel is a div around a ul with one li for each network, in saved order.
        Assert.Equal({"<div id='obj1'>", "<ul>"}, html.Take(2))
        Assert.StartsWith("<li><a href='https://twitter.com/share'", html(2))
        Assert.StartsWith("<li><div id='fb-root'>", html(3))
        Assert.Equal({"</ul>", "</div>", "</a>"}, html.Skip(4))
    End Sub

    <Fact>
    Public Sub HtmlHorizontalPadsButtonsToTheRowFoot()
        Dim obj = LoadSocial(kernel, Block(0, 0, False, "fb", "tu"))
        Dim html = Exported(Sub(fio) obj.ExportHTMLLayoutObjectPre(fio, "", "", "", "obj1", 0))

        ' A horizontal panel has no ul: an opening div, one floated div for each button, and a
        ' closing div.
        Assert.Equal(4, html.Length)
        Assert.StartsWith("<div style='float:left;padding-top:-2px; padding-right:5px;'><div id='fb-root'>", html(1))
        ' Tumblr's padding-top of 40 is 60 minus its 20 px height, and the last button gets no
        ' right padding.
        Assert.StartsWith("<div style='float:left;padding-top:40px;  padding-right:0px;'><a href='https://www.tumblr.com/share'", html(2))
    End Sub

    <Fact>
    Public Sub EmptyPanelExportsNoHtmlNorDhtml()
        Dim obj = NewSocial(kernel)

        ' With no networks, nothing is written, not even strFrameEnd.
        Assert.Empty(Exported(Sub(fio) obj.ExportHTMLLayoutObjectPre(fio, "", "</a>", "", "obj1", 0)))
        Assert.Empty(Exported(Sub(fio) obj.ExportToDHTML(fio, "obj1", "'obj1'")))
    End Sub

    <Fact>
    Public Sub DhtmlRegistersTheDiv()
        Dim obj = LoadSocial(kernel, Block(0, 0, True, "fb"))

        ' The base parameter goes verbatim into LMDiv(...).
        Assert.Equal({"LMObjects[objindex++] = LMDiv('obj1', 0);"}, Exported(Sub(fio) obj.ExportToDHTML(fio, "obj1", "'obj1', 0")))
    End Sub

End Class
