' Stand-in for the host's LMHypKernelWrp11 library, which can't be had: the host's wrapper of a
' page object and the editor's kernel (palette, undo, page export), with the members LMSocial
' calls and what a host needs to set them up.
Namespace LMHypKernelWrp11

    Public Class CLMObject

        Public objectname As String
        Public dllname As String
        Public w As Integer
        Public h As Integer
        Private m_kernel As CLMKernel

        Public Sub New(ByVal kernel As CLMKernel, ByVal name As String, ByVal dll As String)
            m_kernel = kernel
            objectname = name
            dllname = dll
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub

    End Class

    Public Class CLMKernel

        ' The application's language tag, language and country joined by a hyphen.
        Public Language As String = "en-US"
        ' The page being exported.
        Public CurrentHTMLName As String = ""
        ' The named colours GlobalColor1 to GlobalColor8.
        Public Palette As New Dictionary(Of String, Color)
        ' One record a modification, the newest last.
        Public UndoRecords As New List(Of CLMObject)

        Public Event SizeChangeReflected(ByVal objectname As String)

        Public Sub New()
            Dim colors As Color() = {Color.White, Color.Black, Color.Red, Color.Green, Color.Blue, Color.Yellow, Color.Orange, Color.Gray}
            For i As Integer = 0 To colors.Length - 1
                Palette.Add("GlobalColor" & (i + 1), colors(i))
            Next
        End Sub

        Public Sub GetAppliactionLanguage(ByRef lang As String)
            lang = Language
        End Sub

        Public Sub PushUndoModifyObject(ByVal obj As CLMObject, ByVal bModified As Boolean)
            UndoRecords.Add(obj)
        End Sub

        Public Sub ReflectSizeChange(ByVal objectname As String)
            RaiseEvent SizeChangeReflected(objectname)
        End Sub

        ''' <summary>
        ''' Gives the colour of a palette name; a ":NN" suffix is the opacity in percent, handed
        ''' back as alpha 0 to 1.
        ''' </summary>
        Public Sub FindColorInPalette(ByVal name As String, ByRef alpha As Double, ByRef r As Integer, ByRef g As Integer, ByRef b As Integer, ByRef font As Integer, ByVal index As Integer)
            Dim parts As String() = name.Split(":"c)
            Dim col As Color = Palette(parts(0))
            alpha = If(parts.Length > 1, CInt(parts(1)) / 100, 1)
            r = col.R
            g = col.G
            b = col.B
            font = 0
        End Sub

        Public Sub GetCurrentHTMLName(ByRef name As String)
            name = CurrentHTMLName
        End Sub

        ''' <summary>
        ''' A file's path relative to the current page's folder, with "/".
        ''' </summary>
        Public Function FileToRelatifPathWeb(ByVal filename As String) As String
            If String.IsNullOrEmpty(filename) Then Return ""
            Dim folder As New Uri(IO.Path.GetDirectoryName(IO.Path.GetFullPath(CurrentHTMLName)) & "/")
            Return Uri.UnescapeDataString(folder.MakeRelativeUri(New Uri(IO.Path.GetFullPath(filename))).ToString())
        End Function

    End Class

End Namespace
