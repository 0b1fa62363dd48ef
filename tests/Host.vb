Imports LMHypKernelWrp11

''' <summary>
''' Does the host's part for the tests: a kernel, objects made and loaded as the editor does.
''' </summary>
Friend Module Host

    Friend Function NewSocial(ByVal kernel As CLMKernel, Optional ByVal dllname As String = "LMSocial") As LMSocial.OBJSocial
        Dim obj As New LMSocial.OBJSocial()
        obj.Init(New CLMObject(kernel, "obj1", dllname))
        Return obj
    End Function

    ''' <summary>
    ''' Writes the lines to a page file and loads a new object from it.
    ''' </summary>
    Friend Function LoadSocial(ByVal kernel As CLMKernel, ByRef loaded As Boolean, ByVal ParamArray lines As String()) As LMSocial.OBJSocial
        Dim obj = NewSocial(kernel)
        Dim page = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(page, lines)
        Dim fio As New KernFileIO.KernFileIO(page, False)
        loaded = obj.Load(fio)
        fio.Close()
        Return obj
    End Function

    Friend Function LoadSocial(ByVal kernel As CLMKernel, ByVal ParamArray lines As String()) As LMSocial.OBJSocial
        Dim loaded As Boolean
        Dim obj = LoadSocial(kernel, loaded, lines)
        Assert.True(loaded)
        Return obj
    End Function

    ''' <summary>
    ''' A saved block: background, border colour and width, end colour, gradient style, networks.
    ''' </summary>
    Friend Function Block(ByVal border As Integer, ByVal style As Integer, ByVal vertical As Boolean, ByVal ParamArray codes As String()) As String()
        Dim lines As New List(Of String) From {"[HTMLCODE]", "False", "GlobalColor3", "GlobalColor2", CStr(border), "GlobalColor5", CStr(style)}
        For Each code In codes
            lines.Add("[" & code.ToUpper() & "]" & code & "[/" & code.ToUpper() & "]")
        Next
        If vertical Then lines.Add("[VERTICAL] [/VERTICAL]")
        lines.Add("[/HTMLCODE]")
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' Runs an export into a new file and gives back its lines.
    ''' </summary>
    Friend Function Exported(ByVal export As Action(Of KernFileIO.KernFileIO)) As String()
        Dim file = IO.Path.GetTempFileName()
        Dim fio As New KernFileIO.KernFileIO(file, True)
        export(fio)
        fio.Close()
        Return IO.File.ReadAllLines(file)
    End Function

End Module
