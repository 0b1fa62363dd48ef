' Stand-in for the host's KernelManageObject library, which can't be had: the base class of the
' objects that the page editor loads, with the members that LMSocial overrides or calls.
Namespace KernelManageObject

    Public MustInherit Class CLMManageObject

        ' The host's wrapper of the object (a LMHypKernelWrp11.CLMObject), handed in by Init.
        Public m_privateobjectwrp As Object
        ' The object's property class, shown by the host in its property grid.
        Public m_netcomclass As Object
        ' The options tabs, one for each plug-in, kept by dll name and shared by its objects.
        Public Shared m_tabelems As New Dictionary(Of String, Object)

        Public MustOverride Sub Init(ByVal objet As Object)
        Public MustOverride Sub GetAnchorFlags(ByRef bMove As Boolean, ByRef bForceProportional As Boolean, ByRef bLeft As Boolean, ByRef bTop As Boolean, ByRef bRight As Boolean, ByRef bBottom As Boolean)
        Public MustOverride ReadOnly Property ObjectName() As String
        Public MustOverride Function Load(ByVal fio As KernFileIO.KernFileIO) As Boolean
        Public MustOverride Function SetPageMarkerTag() As String
        Public MustOverride Function Save(ByVal fio As KernFileIO.KernFileIO) As Boolean
        Public MustOverride Sub Draw(ByVal graf As Graphics, ByVal xi As Integer, ByVal yi As Integer, ByVal wi As Integer, ByVal hi As Integer)
        Public MustOverride Sub DrawThumbnail(ByVal graf As Graphics, ByVal wi As Integer, ByVal hi As Integer)
        Public MustOverride Function ExportHTMLLayoutObjectPre(ByVal fio As KernFileIO.KernFileIO, ByVal strFrameStart As String, ByVal strFrameEnd As String, ByVal alt As String, userid As String, ByRef tab As Integer) As Boolean
        Public MustOverride Function ExportToDHTML(ByVal fio As KernFileIO.KernFileIO, userid As String, strBaseParam As String) As Boolean
        Public MustOverride Function GetPresetName() As String
        Public MustOverride Function GetPropertyClass() As Object
        Public MustOverride Sub ShowTabElement(ByVal tab As TabPage)
        Public MustOverride Sub SetTabOptions(ByVal tab As Object)
        Public MustOverride Sub SetTabPosition(ByVal tab As Object)
        Public MustOverride Sub CopyFrom(ByVal obj As CLMManageObject)
        Public MustOverride Sub GetDefaultWH(ByRef w As Integer, ByRef h As Integer)
        Public MustOverride Function WantLink() As Integer
        Public MustOverride Function WantDefaultMouseEvents() As Boolean
        Public MustOverride Function WantDefaultVisualActions() As Boolean
        Public MustOverride Function WantDefaultControlBarActions() As Boolean

        ''' <summary>
        ''' Writes the object's own rule: its place, size, stacking order and visibility.
        ''' </summary>
        Public Overridable Function ExportCSSObject(ByVal fio As KernFileIO.KernFileIO, strCSSObj As String, strCSSFrame As String, userid As String, zindex As Integer, visible As Boolean, x As Integer, y As Integer, w As Integer, h As Integer) As Boolean
            fio.WriteString("#" & userid & " { position:absolute; left:" & x & "px; top:" & y & "px; width:" & w & "px; height:" & h & "px; z-index:" & zindex & "; visibility:" & If(visible, "visible", "hidden") & "; " & strCSSObj & "}")
            Return True
        End Function

    End Class

End Namespace
