Imports LMHypKernelWrp11

''' <summary>
''' Loading, saving, copying and property edits of one object, checked through its public fields.
''' </summary>
Public Class ObjectTests

    Private ReadOnly kernel As New CLMKernel()

    <Fact>
    Public Sub NewObjectHasDefaultSettings()
        Dim obj = NewSocial(kernel)
        Dim w, h As Integer
        obj.GetDefaultWH(w, h)

        ' The six settings follow Block's order: display, background at 80 percent opacity, border
        ' colour, border width, end colour and gradient style.
        Assert.Equal({"False", "GlobalColor1:80", "GlobalColor2", "0", "GlobalColor1:80", "0"}, obj.m_displayBox)
        Assert.Empty(obj.m_socorder)
        Assert.True(obj.m_orientation)
        ' With no networks, the default size is the 73 px share square.
        Assert.Equal({73, 73}, {w, h})
    End Sub

    <Fact>
    Public Sub LoadVerticalSumsHeightsOfButtons()
        Dim obj = LoadSocial(kernel, Block(2, 1, True, "fb", "tw", "tu"))

        Assert.Equal({"False", "GlobalColor3", "GlobalColor2", "2", "GlobalColor5", "1"}, obj.m_displayBox)
        Assert.Equal({"fb", "tw", "tu"}, obj.m_socorder.ToArray())
        Assert.True(obj.m_orientation)
        ' widest 81, heights 60 + 62 + 20 and 6 px a button; border 2 and padding 10 each side
        Assert.Equal(81 + 4 + 20, obj.m_objectwrp.w)
        Assert.Equal(142 + 18 + 4 + 20, obj.m_objectwrp.h)
    End Sub

    <Fact>
    Public Sub LoadHorizontalSumsWidthsOfButtons()
        Dim obj = LoadSocial(kernel, Block(0, 0, False, "tw", "fb"))

        Assert.False(obj.m_orientation)
        Assert.Equal({"tw", "fb"}, obj.m_socorder.ToArray())
        ' The widths sum to 105, plus 6 px for each of two buttons and 20 of padding; the height
        ' is the tallest button, 62, plus 20.
        Assert.Equal(105 + 12 + 20, obj.m_objectwrp.w)
        Assert.Equal(62 + 20, obj.m_objectwrp.h)
    End Sub

    <Fact>
    Public Sub LoadSingleButtonAddsNoSpacing()
        ' A lone button adds no 6 px spacing: border 1 and padding 10 on each side give 22.
        Dim obj = LoadSocial(kernel, Block(1, 0, True, "li"))

        Assert.False(obj.m_isGroup)
        Assert.Equal({50 + 22, 60 + 22}, {obj.m_objectwrp.w, obj.m_objectwrp.h})
    End Sub

    <Fact>
    Public Sub LoadEmptyListGivesShareSize()
        ' An empty list keeps 73 x 73 even with a 3 px border.
        Dim obj = LoadSocial(kernel, Block(3, 0, True))

        Assert.Empty(obj.m_socorder)
        Assert.Equal({73, 73}, {obj.m_objectwrp.w, obj.m_objectwrp.h})
    End Sub

    <Fact>
    Public Sub LoadRefusesMissingHeaderAndCutBlocks()
        Dim loaded As Boolean
        ' Skip(1) drops the [HTMLCODE] header.
        LoadSocial(kernel, loaded, Block(0, 0, True, "fb").Skip(1).ToArray())
        Assert.False(loaded)
        ' The block stops after the border width.
        LoadSocial(kernel, loaded, "[HTMLCODE]", "False", "GlobalColor3", "GlobalColor2", "0", "[/HTMLCODE]")
        Assert.False(loaded)
        ' Take(8) keeps the header, the six settings and one network, but drops [VERTICAL] and
        ' [/HTMLCODE].
        LoadSocial(kernel, loaded, Block(0, 0, True, "fb").Take(8).ToArray())
        Assert.False(loaded)
    End Sub

    <Fact>
    Public Sub SaveWritesBlockThatLoadsBack()
        Dim obj = LoadSocial(kernel, Block(2, 2, False, "st", "re", "di", "go", "de"))
        Dim lines = Exported(Sub(fio) obj.Save(fio))

        Dim copy = LoadSocial(kernel, lines)
        Assert.Equal("[HTMLCODE]", lines.First())
        Assert.Equal(obj.m_displayBox, copy.m_displayBox)
        Assert.Equal(obj.m_socorder.ToArray(), copy.m_socorder.ToArray())
        ' Horizontal orientation survives the save and load.
        Assert.False(copy.m_orientation)
    End Sub

    <Fact>
    Public Sub CopyFromTakesSettingsAndOrder()
        Dim source = LoadSocial(kernel, Block(2, 1, False, "go", "fb"))
        Dim obj = NewSocial(kernel)
        obj.CopyFrom(source)

        Assert.Equal(source.m_displayBox, obj.m_displayBox)
        Assert.Equal({"go", "fb"}, obj.m_socorder.ToArray())
        Assert.False(obj.m_orientation)
        Assert.Equal(source.m_socialobj, obj.m_socialobj)
        Assert.Equal({source.m_objectwrp.w, source.m_objectwrp.h}, {obj.m_objectwrp.w, obj.m_objectwrp.h})

        ' The copy holds its own list and array, so editing it leaves the source unchanged.
        obj.m_socorder.Add("tw")
        obj.m_displayBox(3) = "5"
        Assert.Equal({"go", "fb"}, source.m_socorder.ToArray())
        Assert.Equal("2", source.m_displayBox(3))
    End Sub

    <Fact>
    Public Sub PropertyClassCodeReadsAndStoresWithUndo()
        Dim obj = LoadSocial(kernel, Block(0, 0, True, "fb"))
        Dim props = obj.GetPropertyClass()

        ' Code gives the saved block text, network tags included.
        Assert.Contains("[FB]fb[/FB]", props.Code)
        props.Code = "edited"
        Assert.Equal("edited", obj.m_socialobj)
        ' Setting Code pushes exactly one undo record, the object's wrapper.
        Assert.Same(obj.m_objectwrp, Assert.Single(kernel.UndoRecords))
    End Sub

End Class
