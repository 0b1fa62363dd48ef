Imports LMHypKernelWrp11

''' <summary>
''' The options tab as the host shows it: ShowTabElement into a tab page, then the user's edits.
''' </summary>
Public Class TabTests

    ''' <summary>
    ''' A fresh kernel for each test keeps UndoRecords counts separate.
    ''' </summary>
    Private ReadOnly kernel As New CLMKernel()

    Private Shared Function Shown(ByVal obj As LMSocial.OBJSocial) As Control
        Dim page As New TabPage()
        obj.ShowTabElement(page)
        ' The object's options tab is the first control it puts on the page.
        Return page.Controls(0)
    End Function

    Private Shared Function Box(ByVal tab As Control, ByVal name As String) As Object
        ' Find searches nested controls, and Single requires exactly one match.
        Return tab.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Public Sub TickingNetworksEditsTheObject()
        ' Options tabs are shared per dll name through a shared dictionary, so each test uses its
        ' own dll name.
        Dim obj = NewSocial(kernel, "TickTest")
        Dim tab = Shown(obj)

        Box(tab, "faceActiveChk").Checked = True
        Box(tab, "twitActiveChk").Checked = True
        Assert.Equal({"fb", "tw"}, obj.m_socorder.ToArray())
        ' Facebook then Twitter, vertical: the widest is 55 plus 20 of padding; the height is 60 +
        ' 62, plus 6 px for each button, plus 20.
        Assert.Equal({55 + 20, 60 + 62 + 12 + 20}, {obj.m_objectwrp.w, obj.m_objectwrp.h})
        ' Each tick pushes one undo record.
        Assert.Equal(2, kernel.UndoRecords.Count)

        Box(tab, "faceActiveChk").Checked = False
        Assert.Equal({"tw"}, obj.m_socorder.ToArray())

        Box(tab, "HorizontalRad").Checked = True
        Assert.False(obj.m_orientation)

        Box(tab, "displaycbo").SelectedItem = "Static"
        Assert.Equal("Static", obj.m_displayBox(0))
        ' The display choice survives a save and reload.
        Assert.Equal("Static", LoadSocial(kernel, Exported(Sub(fio) obj.Save(fio))).m_displayBox(0))
    End Sub

    <Fact>
    Public Sub ResetTabShowsTheOtherObject()
        Dim first = LoadSocial(kernel, Block(0, 0, True, "fb", "li"))
        ' Both objects share one dll name, so the second Shown returns the same tab, refilled.
        first.m_objectwrp.dllname = "ResetTest"
        Dim second = LoadSocial(kernel, Block(0, 0, False, "tw"))
        second.m_objectwrp.dllname = "ResetTest"
        Dim tab = Shown(first)
        Assert.Same(tab, Shown(second))

        Assert.False(Box(tab, "faceActiveChk").Checked)
        Assert.False(Box(tab, "linkActiveChk").Checked)
        Assert.True(Box(tab, "twitActiveChk").Checked)
        Assert.True(Box(tab, "HorizontalRad").Checked)
        Assert.Equal(2, Box(tab, "displaycbo").Items.Count)
        ' Refilling the tab from another object's settings pushes no undo record.
        Assert.Empty(kernel.UndoRecords)
    End Sub

End Class
