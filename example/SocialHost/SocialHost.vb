' The example host: does the web-page editor's part for LMSocial, with the stand-ins from stubs/.
' SocialHost.exe PAGEFILE OUTDIR loads the page's objects, shows them on a canvas with their tabs,
' and on closing saves the page and exports OUTDIR/index.html.
Imports LMHypKernelWrp11

''' <summary>
''' Shows LMSocial objects in a window where they can be selected and duplicated, then saves them
''' and exports a web page. The constructor reads objects from the page file until Load fails, or
''' makes one default-sized object when the file is absent, and sets each object's place with Add.
''' m_objects and m_places are parallel lists in which index i names one object and its top-left
''' corner, and painting, hit-testing, duplication and export all rely on that pairing. Selecting an
''' object gives it the Options, General and Position tabs and the property grid. Closing rewrites
''' the page file, then writes index.html into the output folder.
''' </summary>
Public Class SocialHost
    Inherits Form

    ''' <summary>
    ''' The single kernel shared by every object made here, since NewObject hands it to each
    ''' wrapper; the export sets its CurrentHTMLName so paths resolve against the output folder.
    ''' </summary>
    Private ReadOnly m_kernel As New CLMKernel()
    ''' <summary>
    ''' Only Add appends to this list and m_places, always together, so the same index in each
    ''' refers to the same object.
    ''' </summary>
    Private ReadOnly m_objects As New List(Of LMSocial.OBJSocial)
    Private ReadOnly m_places As New List(Of Point)
    Private ReadOnly m_page As String
    Private ReadOnly m_outdir As String
    ''' <summary>
    ''' Stays Nothing until a click lands on an object; DuplicateSelected returns early while it is
    ''' Nothing.
    ''' </summary>
    Private m_selected As LMSocial.OBJSocial

    Private ReadOnly m_canvas As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.White}
    Private ReadOnly m_tabs As New TabControl With {.Dock = DockStyle.Right, .Width = 360}
    Private ReadOnly m_options As New TabPage("Options")
    Private ReadOnly m_general As New LMWebCreatorKernelRes11.LMTabGeneral With {.Dock = DockStyle.Fill}
    Private ReadOnly m_position As New LMWebCreatorKernelRes11.LMTabPosition With {.Dock = DockStyle.Fill}
    Private ReadOnly m_grid As New PropertyGrid With {.Dock = DockStyle.Fill}

    <STAThread>
    Public Shared Sub Main(ByVal args As String())
        ' args(0) is the page file and args(1) the output folder; with fewer than two arguments
        ' this throws before any window opens.
        Application.Run(New SocialHost(args(0), args(1)))
    End Sub

    Public Sub New(ByVal page As String, ByVal outdir As String)
        m_page = page
        m_outdir = outdir
        ' The object exists before it is known whether the file holds one, so the title below can
        ' read a preset name even when nothing loads.
        Dim obj = NewObject()
        If IO.File.Exists(page) Then
            Dim fio As New KernFileIO.KernFileIO(page, False)
            ' Each successful Load is kept and a fresh object made for the next read, so the
            ' object whose Load returns False is not added.
            While obj.Load(fio)
                Add(obj)
                obj = NewObject()
            End While
            fio.Close()
        Else
            ' w and h are public fields, so passing them ByRef lets GetDefaultWH write the default
            ' size straight into the wrapper.
            obj.GetDefaultWH(obj.m_objectwrp.w, obj.m_objectwrp.h)
            Add(obj)
        End If
        Text = obj.GetPresetName()
        Size = New Size(900, 520)

        Dim duplicate As New Button With {.Text = "Duplicate", .Dock = DockStyle.Top}
        AddHandler duplicate.Click, AddressOf DuplicateSelected
        AddHandler m_canvas.Paint, AddressOf PaintCanvas
        AddHandler m_canvas.MouseDown, AddressOf SelectAt
        ' A size change only repaints, because PaintCanvas reads w and h afresh each time; places
        ' are not moved.
        AddHandler m_kernel.SizeChangeReflected, Sub(name) m_canvas.Invalidate()
        m_tabs.TabPages.Add(m_options)
        m_tabs.TabPages.Add(TabOf("General", m_general))
        m_tabs.TabPages.Add(TabOf("Position", m_position))
        m_tabs.TabPages.Add(TabOf("Properties", m_grid))
        ' Docking is laid out from the last control added, so the button takes the top strip, the
        ' tabs the right side below it, and the canvas fills the rest.
        Controls.Add(m_canvas)
        Controls.Add(m_tabs)
        Controls.Add(duplicate)
    End Sub

    Private Shared Function TabOf(ByVal title As String, ByVal content As Control) As TabPage
        Dim tab As New TabPage(title)
        tab.Controls.Add(content)
        Return tab
    End Function

    Private Function NewObject() As LMSocial.OBJSocial
        Dim obj As New LMSocial.OBJSocial()
        ' The number comes from the count before adding, so with two objects present the next one
        ' is named obj3.
        obj.Init(New CLMObject(m_kernel, "obj" & (m_objects.Count + 1), "LMSocial"))
        Return obj
    End Function

    ''' <summary>
    ''' Places the object 20 px right of the last one, or at the given place.
    ''' </summary>
    Private Sub Add(ByVal obj As LMSocial.OBJSocial, Optional ByVal place As Point? = Nothing)
        ' With no place given, the first object goes to (20, 20) and each later one to the last X
        ' plus the last width plus 20, still at Y 20; after one 73 px object at X 20, the next
        ' goes to X 113.
        If place Is Nothing Then place = If(m_objects.Count = 0, New Point(20, 20), New Point(m_places.Last().X + m_objects.Last().m_objectwrp.w + 20, 20))
        m_objects.Add(obj)
        m_places.Add(place.Value)
    End Sub

    Private Sub PaintCanvas(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Objects paint in list order, so a later one covers an earlier one where they overlap.
        For i As Integer = 0 To m_objects.Count - 1
            Dim wrp = m_objects(i).m_objectwrp
            m_objects(i).Draw(e.Graphics, m_places(i).X, m_places(i).Y, wrp.w, wrp.h)
            ' The frame starts 2 px outside the object, and a width of w + 3 brings its right edge
            ' to X + w + 1.
            If m_objects(i) Is m_selected Then e.Graphics.DrawRectangle(Pens.Blue, m_places(i).X - 2, m_places(i).Y - 2, wrp.w + 3, wrp.h + 3)
            ' The thumbnails stand in a row in the bottom left corner.
            e.Graphics.TranslateTransform(10 + i * 40, m_canvas.Height - 42)
            ' Thumbnail i draws at the moved origin 10 + 40 * i, so 32 px squares leave 8 px gaps,
            ' 42 px up from the canvas bottom.
            m_objects(i).DrawThumbnail(e.Graphics, 32, 32)
            ' Resetting puts the next object's Draw back into plain canvas coordinates.
            e.Graphics.ResetTransform()
        Next
    End Sub

    Private Sub SelectAt(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Every box that holds the click selects in turn, so with overlapping boxes the last in
        ' the list wins; a click on empty canvas keeps the old selection.
        For i As Integer = 0 To m_objects.Count - 1
            Dim wrp = m_objects(i).m_objectwrp
            If New Rectangle(m_places(i), New Size(wrp.w, wrp.h)).Contains(e.Location) Then SelectObject(m_objects(i))
        Next
    End Sub

    Private Sub SelectObject(ByVal obj As LMSocial.OBJSocial)
        m_selected = obj
        ' Cleared so the previous object's controls do not stay beside the new one's.
        m_options.Controls.Clear()
        obj.ShowTabElement(m_options)
        obj.SetTabOptions(m_general)
        obj.SetTabPosition(m_position)
        m_grid.SelectedObject = obj.GetPropertyClass()
        m_canvas.Invalidate()
    End Sub

    Private Sub DuplicateSelected(ByVal sender As Object, ByVal e As EventArgs)
        If m_selected Is Nothing Then Return
        ' The original's index locates its place in m_places.
        Dim i = m_objects.IndexOf(m_selected)
        Dim obj = NewObject()
        obj.CopyFrom(m_selected)
        ' The copy goes 20 px right of the original at the same Y, not after the last object.
        Add(obj, New Point(m_places(i).X + m_selected.m_objectwrp.w + 20, m_places(i).Y))
        SelectObject(obj)
    End Sub

    ''' <summary>
    ''' Saves the page, then exports OUTDIR/index.html with the objects' CSS, HTML and DHTML, after
    ''' a one-line page runtime that the DHTML calls.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        ' Only the objects are written, not their places, so the next run lays them out in a row
        ' again.
        Dim fio As New KernFileIO.KernFileIO(m_page, True)
        m_objects.ForEach(Sub(obj) obj.Save(fio))
        fio.Close()

        IO.Directory.CreateDirectory(m_outdir)
        ' Set before any export call, because objects work out web-relative paths against this
        ' page's folder.
        m_kernel.CurrentHTMLName = IO.Path.GetFullPath(IO.Path.Combine(m_outdir, "index.html"))
        fio = New KernFileIO.KernFileIO(m_kernel.CurrentHTMLName, True)
        fio.WriteString("<!DOCTYPE html><html><head><style>")
        For i As Integer = 0 To m_objects.Count - 1
            Dim wrp = m_objects(i).m_objectwrp
            ' The z-index is i + 1, so later objects stack above earlier ones, as they do on the
            ' canvas.
            m_objects(i).ExportCSSObject(fio, "", "", wrp.objectname, i + 1, True, m_places(i).X, m_places(i).Y, wrp.w, wrp.h)
        Next
        fio.WriteString("</style></head><body>")
        m_objects.ForEach(Sub(obj) obj.ExportHTMLLayoutObjectPre(fio, "", "", "", obj.ObjectName, 0))
        ' LMObjects, objindex and LMDiv must be defined before the objects' DHTML, which appends
        ' through them.
        fio.WriteString("<script>var LMObjects = [], objindex = 0; function LMDiv(id) { return document.getElementById(id); }")
        ' The base parameter is the object's name in single quotes, placed verbatim in the
        ' generated call.
        m_objects.ForEach(Sub(obj) obj.ExportToDHTML(fio, obj.ObjectName, "'" & obj.ObjectName & "'"))
        fio.WriteString("</script></body></html>")
        fio.Close()
        ' The base handler runs only after both files are written and closed.
        MyBase.OnFormClosing(e)
    End Sub

End Class
