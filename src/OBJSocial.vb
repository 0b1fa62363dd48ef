''' <summary>
''' A page object that shows a strip of share buttons, chosen and ordered by two-letter codes in
''' m_socorder, or a single 73x73 placeholder image when no codes are chosen. Init sets default
''' settings and preloads the button bitmaps; Load parses a saved text block into m_displayBox,
''' m_socorder and m_orientation, and Save writes them back in the same line layout. Calcul turns
''' the chosen buttons and orientation into the content size and the host object's w and h. Draw,
''' the PNG background export and the CSS/HTML export all read that shared size and order.
''' </summary>
Public Class OBJSocial
    Inherits KernelManageObject.CLMManageObject

    ''' <summary>
    ''' Set by Calcul: True when more than one button is chosen, False for one button.
    ''' </summary>
    Public m_isGroup As Boolean
    ''' <summary>
    ''' Six settings kept in the fixed order that Save writes and Load reads line by line: 1 and 4
    ''' are palette color names for the two fill colors, 2 the border color, 3 the border width as
    ''' an integer string, and 5 the gradient style number passed to GetBrush.
    ''' </summary>
    Public m_displayBox As String()
    ''' <summary>
    ''' Content size in pixels, without border or padding. Calcul computes it, and Draw writes it
    ''' back after painting.
    ''' </summary>
    Public m_height As Integer
    Public m_width As Integer
    ''' <summary>
    ''' Border width copied from m_displayBox(3) by Calcul. It is forced to 0 for the placeholder.
    ''' </summary>
    Public m_border As Integer
    ''' <summary>
    ''' Space between the border and the buttons: 10 when buttons exist, 0 for the placeholder.
    ''' </summary>
    Public m_padding As Integer
    ''' <summary>
    ''' Button codes in display order, drawn and exported in this order. Each is expected to be one
    ''' of the nine keys in imagemap. A repeated code is drawn again.
    ''' </summary>
    Public m_socorder As ArrayList
    ''' <summary>
    ''' True stacks the buttons vertically; False lays them out in a row.
    ''' </summary>
    Public m_orientation As Boolean

    Private m_kernel As LMHypKernelWrp11.CLMKernel
    ''' <summary>
    ''' Text of the saved block. Load appends to it, while Save rebuilds it from scratch.
    ''' </summary>
    Public m_socialobj As String = ""
    ''' <summary>
    ''' The bitmap picked last by Calcul or Draw. DrawThumbnail shows it.
    ''' </summary>
    Public m_bmp As Bitmap

    ''' <summary>
    ''' Keyed by button code, so Draw can fetch each bitmap directly from m_socorder entries.
    ''' </summary>
    Private imagemap As Collection

    ''' <summary>
    ''' One preloaded bitmap per button code, plus sharebmp for the placeholder. Their sizes drive
    ''' Calcul's layout and the HTML vertical offsets.
    ''' </summary>
    Private facebmp As Bitmap
    Private twitbmp As Bitmap
    Private stumbmp As Bitmap
    Private tumbbmp As Bitmap
    Private googbmp As Bitmap
    Private reddbmp As Bitmap
    Private diggbmp As Bitmap
    Private delibmp As Bitmap
    Private linkbmp As Bitmap
    Private sharebmp As Bitmap

    ''' <summary>
    ''' Reads the "LMSocial.strings" resources from this assembly, used for the preset name and tab
    ''' label.
    ''' </summary>
    Public m_ResMan As System.Resources.ResourceManager

    Public Sub New()
        m_ResMan = New System.Resources.ResourceManager("LMSocial.strings", Me.GetType().Assembly)

    End Sub
    ''' <summary>
    ''' Must run before Load, Calcul or Draw, because it creates m_socorder and imagemap and fills
    ''' the bitmaps. The wrapper passed in is stored as m_privateobjectwrp, which m_objectwrp casts
    ''' back. The defaults give no border, gradient style 0 (solid), vertical layout and no buttons,
    ''' which means the placeholder.
    ''' </summary>
    Public Overrides Sub Init(ByVal objet As Object)
        Me.m_privateobjectwrp = objet
        Me.m_objectwrp.GetKernel(Me.m_kernel)
        Me.m_netcomclass = New SocialPropertyClass(Me.m_objectwrp, Me)
        ' ReDim with upper bound 5 gives the six slots 0 to 5.
        ReDim m_displayBox(5)
        m_displayBox(0) = "False"
        m_displayBox(1) = "GlobalColor1:80"
        m_displayBox(2) = "GlobalColor2"
        m_displayBox(3) = "0"
        m_displayBox(4) = "GlobalColor1:80"
        m_displayBox(5) = "0"

        m_socorder = New ArrayList
        m_orientation = True
        m_isGroup = False
        imagemap = New Collection()
        Me.PreloadImages()
    End Sub

    ''' <summary>
    ''' The object can be moved but is not anchored to any edge, and its proportions are not forced.
    ''' </summary>
    Public Overrides Sub GetAnchorFlags(ByRef bMove As Boolean, ByRef bForceProportional As Boolean, ByRef bLeft As Boolean, ByRef bTop As Boolean, ByRef bRight As Boolean, ByRef bBottom As Boolean)
        bMove = True
        bForceProportional = False
        bLeft = False
        bTop = False
        bRight = False
        bBottom = False
    End Sub

    Public Overrides ReadOnly Property ObjectName() As String
        Get

            ' Before Init sets a wrapper there is no name, so an empty string is returned instead
            ' of dereferencing Nothing.
            If Me.m_objectwrp Is Nothing Then Return ""
            Return Me.m_objectwrp.objectname
        End Get
    End Property

    Public ReadOnly Property m_objectwrp() As LMHypKernelWrp11.CLMObject
        Get
            Return DirectCast(Me.m_privateobjectwrp, LMHypKernelWrp11.CLMObject)
        End Get
    End Property

    ''' <summary>
    ''' Reads a block framed by [HTMLCODE] and [/HTMLCODE]: the first six lines become m_displayBox
    ''' in order, and later lines are scanned for button tags and the vertical flag. Calcul then
    ''' sizes the object from the loaded state. Any exception, such as too few lines or a
    ''' non-numeric border width in Calcul, is caught and reported as False.
    ''' </summary>
    Public Overrides Function Load(ByVal fio As KernFileIO.KernFileIO) As Boolean
        Dim tmp As String = ""

        Try
            fio.LoadStringW(tmp)
            ' A wrong opening marker rejects the data before any field is touched.
            If tmp <> "[HTMLCODE]" Then Return False

            Do
                fio.LoadStringW(tmp)
                ' The closing marker ends the block and is not kept in m_socialobj.
                If tmp = "[/HTMLCODE]" Then Exit Do
                m_socialobj &= tmp & vbCrLf
            Loop

            ' Each read piece was given a trailing CRLF, so the split ends with an empty element.
            ' For eight saved lines, Split yields nine elements and the loop below runs m from 4
            ' to 7, skipping that empty tail.
            Dim llines As String() = Split(Me.m_socialobj, vbCrLf)
            Me.m_displayBox(0) = llines(0)
            Me.m_displayBox(1) = llines(1)
            Me.m_displayBox(2) = llines(2)
            Me.m_displayBox(3) = llines(3)
            Me.m_displayBox(4) = llines(4)
            Me.m_displayBox(5) = llines(5)
            ' Orientation defaults to horizontal and becomes vertical only if a [VERTICAL] line is
            ' found, matching Save, which writes that line only when vertical.
            Me.m_orientation = False
            ' Tags are tested in a fixed order, and the first match on a line wins. A line with no
            ' known tag adds nothing.
            For m As Integer = 4 To llines.Length - 2
                If llines(m).Contains("[FB]") Then
                    m_socorder.Add("fb")
                ElseIf llines(m).Contains("[TW]") Then
                    m_socorder.Add("tw")
                ElseIf llines(m).Contains("[LI]") Then
                    m_socorder.Add("li")
                ElseIf llines(m).Contains("[DE]") Then
                    m_socorder.Add("de")
                ElseIf llines(m).Contains("[DI]") Then
                    m_socorder.Add("di")
                ElseIf llines(m).Contains("[RE]") Then
                    m_socorder.Add("re")
                ElseIf llines(m).Contains("[TU]") Then
                    m_socorder.Add("tu")
                ElseIf llines(m).Contains("[GO]") Then
                    m_socorder.Add("go")
                ElseIf llines(m).Contains("[ST]") Then
                    m_socorder.Add("st")
                ElseIf llines(m).Contains("[VERTICAL]") Then
                    m_orientation = True
                End If


            Next

            ' Recomputes size and host w/h from the loaded settings. CInt on the border string can
            ' throw here, and the Catch below handles it.
            Calcul()

        Catch
            Return False
        End Try

        Return True

    End Function


    Public Overrides Function SetPageMarkerTag() As String
        Return "SOCIAL {"
    End Function


    ''' <summary>
    ''' Produces the block Load expects: six setting lines, then one tag line per button in order,
    ''' then the vertical line only when vertical. No CRLF follows the last line. For example, codes
    ''' fb then tw laid out horizontally add "[FB]fb[/FB]" and "[TW]tw[/TW]". A code matching no
    ''' case is not written.
    ''' </summary>
    Public Overrides Function Save(ByVal fio As KernFileIO.KernFileIO) As Boolean
        Dim ccnt1 As Integer

        Me.m_socialobj = Me.m_displayBox(0) & vbCrLf
        Me.m_socialobj &= Me.m_displayBox(1) & vbCrLf
        Me.m_socialobj &= Me.m_displayBox(2) & vbCrLf
        Me.m_socialobj &= Me.m_displayBox(3) & vbCrLf
        Me.m_socialobj &= Me.m_displayBox(4) & vbCrLf
        Me.m_socialobj &= Me.m_displayBox(5)


        For ccnt1 = 0 To Me.m_socorder.Count - 1
            Select Case (Me.m_socorder(ccnt1))
                Case "fb"
                    m_socialobj += vbCrLf & "[FB]" & Me.m_socorder(ccnt1) & "[/FB]"
                Case "tw"
                    m_socialobj += vbCrLf & "[TW]" & Me.m_socorder(ccnt1) & "[/TW]"
                Case "go"
                    m_socialobj += vbCrLf & "[GO]" & Me.m_socorder(ccnt1) & "[/GO]"
                Case "li"
                    m_socialobj += vbCrLf & "[LI]" & Me.m_socorder(ccnt1) & "[/LI]"
                Case "st"
                    m_socialobj += vbCrLf & "[ST]" & Me.m_socorder(ccnt1) & "[/ST]"
                Case "tu"
                    m_socialobj += vbCrLf & "[TU]" & Me.m_socorder(ccnt1) & "[/TU]"
                Case "re"
                    m_socialobj += vbCrLf & "[RE]" & Me.m_socorder(ccnt1) & "[/RE]"
                Case "di"
                    m_socialobj += vbCrLf & "[DI]" & Me.m_socorder(ccnt1) & "[/DI]"
                Case "de"
                    m_socialobj += vbCrLf & "[DE]" & Me.m_socorder(ccnt1) & "[/DE]"
            End Select
        Next

        ' Orientation is stored only by this line being present or absent.
        If Me.m_orientation = True Then m_socialobj += vbCrLf & "[VERTICAL] [/VERTICAL]"

        fio.WriteString("[HTMLCODE]")

        fio.WriteString(Me.m_socialobj)
        fio.WriteString("[/HTMLCODE]")

        Return True
    End Function

    ''' <summary>
    ''' Images load from lib/Socialmedia beside the executable, and any missing file throws out of
    ''' Init. Collection.Add throws on a repeated key, so this runs once per fresh imagemap.
    ''' </summary>
    Public Sub PreloadImages()
        Dim ffix As New IO.FileInfo(Application.ExecutablePath)

        Me.sharebmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/share.png")
        Me.facebmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/fbStandard.png")
        Me.twitbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/twStandard.png")
        Me.stumbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/stStandard.png")
        Me.tumbbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/tuStandard.png")
        Me.reddbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/reStandard.png")
        Me.diggbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/diStandard.png")
        Me.googbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/goStandard.png")
        Me.linkbmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/liStandard.png")
        Me.delibmp = New Bitmap(ffix.Directory.FullName & "/lib/Socialmedia/deStandard.png")
        ' sharebmp is deliberately left out of imagemap, so the placeholder is never drawn as a
        ' button.
        imagemap.Add(facebmp, "fb")
        imagemap.Add(twitbmp, "tw")
        imagemap.Add(stumbmp, "st")
        imagemap.Add(tumbbmp, "tu")
        imagemap.Add(googbmp, "go")
        imagemap.Add(reddbmp, "re")
        imagemap.Add(diggbmp, "di")
        imagemap.Add(delibmp, "de")
        imagemap.Add(linkbmp, "li")
    End Sub

    ''' <summary>
    ''' Vertical: width is the widest bitmap and height the sum of heights. Horizontal: width is the
    ''' sum of widths and height the tallest. With more than one button, 6 px per button is added
    ''' along the layout axis. Host w/h are then the content plus twice the border and twice the
    ''' padding. For example, two 50x60 buttons in a row with border 2 give width 100+12=112 and
    ''' height 60, so w=112+4+20=136 and h=60+4+20=84.
    ''' </summary>
    Sub Calcul()
        Dim actual_width As Integer = 0
        Dim actual_height As Integer = 0
        ' CInt throws on a non-numeric string, which Load turns into a False result.
        m_border = CInt(Me.m_displayBox(3))

        If Me.m_socorder.Count > 0 Then
            m_padding = 10

            For ccnt1 As Integer = 0 To Me.m_socorder.Count - 1

                If (Me.m_socorder(ccnt1)) = "fb" Then
                    m_bmp = facebmp

                ElseIf (Me.m_socorder(ccnt1)) = "tw" Then
                    m_bmp = twitbmp
                ElseIf (Me.m_socorder(ccnt1)) = "li" Then
                    m_bmp = linkbmp
                ElseIf (Me.m_socorder(ccnt1)) = "go" Then
                    m_bmp = googbmp
                ElseIf (Me.m_socorder(ccnt1)) = "st" Then
                    m_bmp = stumbmp
                ElseIf (Me.m_socorder(ccnt1)) = "tu" Then
                    m_bmp = tumbbmp
                ElseIf (Me.m_socorder(ccnt1)) = "re" Then
                    m_bmp = reddbmp
                ElseIf (Me.m_socorder(ccnt1)) = "di" Then
                    m_bmp = diggbmp
                ElseIf (Me.m_socorder(ccnt1)) = "de" Then
                    m_bmp = delibmp
                End If

                If (m_orientation = True) Then
                    If actual_width < m_bmp.Width Then actual_width = m_bmp.Width
                    actual_height += m_bmp.Height
                Else
                    If actual_height < m_bmp.Height Then actual_height = m_bmp.Height
                    actual_width += m_bmp.Width

                End If

            Next
            ' The 6 px per button is added only for groups; a single button keeps its bitmap's
            ' exact size.
            If Me.m_socorder.Count > 1 Then
                Me.m_isGroup = True
                If m_orientation = True Then
                    actual_height += (6 * Me.m_socorder.Count)
                Else
                    actual_width += (6 * Me.m_socorder.Count)

                End If
            Else
                Me.m_isGroup = False
            End If
            m_width = actual_width
            m_height = actual_height
        Else
            ' No buttons: the size is fixed at 73x73 with no border or padding, so host w=h=73,
            ' the same as GetDefaultWH.
            m_bmp = sharebmp
            m_height = 73
            m_width = 73
            m_padding = 0
            m_border = 0
        End If

        m_objectwrp.w = m_width + (m_border * 2) + (m_padding * 2)
        m_objectwrp.h = m_height + (m_border * 2) + (m_padding * 2)

    End Sub

    ''' <summary>
    ''' Looks up three palette colors (border from slot 2, fill ends from slots 1 and 4). With
    ''' buttons, it draws the border, fills the background inside it, then draws each bitmap along
    ''' the layout axis with a 5 px gap. Without buttons, it draws only the placeholder at its
    ''' natural size. Size and padding are written back at the end.
    ''' </summary>
    Public Overrides Sub Draw(ByVal graf As System.Drawing.Graphics, ByVal xi As Integer, ByVal yi As Integer, ByVal wi As Integer, ByVal hi As Integer)
        Dim fontname, rr, gg, bb As Integer
        Dim alpha As Double
        Dim lPath As Drawing2D.GraphicsPath
        Dim marge As Integer = 10
        Dim mradius As Integer = 0

        m_kernel.FindColorInPalette(Me.m_displayBox(2), alpha, rr, gg, bb, fontname, -1)

        ' The palette alpha is treated as a fraction; multiplying by 255 gives the 0-255 alpha
        ' that Color.FromArgb takes, so 0.5 becomes about 128.
        alpha *= 255
        Dim mypen As New Pen(Color.FromArgb(alpha, rr, gg, bb))
        Dim mybrush As New SolidBrush(Color.FromArgb(alpha, rr, gg, bb))
        m_kernel.FindColorInPalette(Me.m_displayBox(1), alpha, rr, gg, bb, fontname, -1)
        alpha *= 255
        Dim tmpcol As Color = Color.FromArgb(alpha, rr, gg, bb)
        Dim tmpcol2 As Color
        m_kernel.FindColorInPalette(Me.m_displayBox(4), alpha, rr, gg, bb, fontname, -1)
        alpha *= 255
        tmpcol2 = Color.FromArgb(alpha, rr, gg, bb)

        ' This first brush is replaced in the button branch by one fitted to the real fill area.
        ' In the placeholder branch it is only disposed at the end.
        Dim fbrush As Brush = GetBrush(Me.m_displayBox(5), tmpcol, tmpcol2, 10, 8, wi, hi - (Me.m_border * 2) + 2)

        'reset dims
        hi = 0
        Dim button_gap As Integer = 0
        Dim cumul_offset As Integer = 0

        If Me.m_socorder.Count > 0 Then
            wi = Me.m_width
            hi = Me.m_height
            button_gap = 5
            If Me.m_border <> 0 Then
                ' Draws 1-px outlines from the outermost inset (m equal to the border) inward to
                ' 0, so a border of 3 gives four nested rectangles that form a solid band.
                For m As Integer = Me.m_border To 0 Step -1
                    graf.DrawRectangle(mypen, xi + m, yi + m, wi - (m * 2) + (marge * 2) + (m_border * 2), hi - (m * 2) + (marge * 2) + (m_border * 2))
                Next
            End If

            lPath = New Drawing2D.GraphicsPath
            fbrush.Dispose()
            fbrush = GetBrush(Me.m_displayBox(5), tmpcol, tmpcol2, 0 + Me.m_border + xi, 0 + Me.m_border + yi, wi + (m_padding * 2), hi + (m_padding * 2) + 2)
            ' A radius of 0 gives square corners. The path covers the content plus the 10 px
            ' margin on each side, offset by the border.
            AddRoundRect(lPath, 0 + Me.m_border + xi, 0 + Me.m_border + yi, wi + (marge * 2), hi + (marge * 2), mradius)

            graf.FillPath(fbrush, lPath)

            For ccnt1 As Integer = 0 To Me.m_socorder.Count - 1
                ' Looks up the bitmap by code. Collection.Item throws for a key that was never
                ' added.
                Me.m_bmp = CType(Me.imagemap.Item(Me.m_socorder(ccnt1)), Bitmap)

                If (Me.m_orientation = True) Then
                    graf.DrawImage(Me.m_bmp, xi + marge + Me.m_border, yi + cumul_offset + marge + Me.m_border, Me.m_bmp.Width, Me.m_bmp.Height)
                    cumul_offset += Me.m_bmp.Height
                Else
                    ' Bottom-aligns buttons of different heights in a row: in a 60-px row, a 40-px
                    ' button is drawn 20 px lower than the tallest.
                    graf.DrawImage(Me.m_bmp, xi + cumul_offset + marge + Me.m_border, yi + marge + Me.m_border + Me.m_height - m_bmp.Height, Me.m_bmp.Width, Me.m_bmp.Height)

                    cumul_offset += Me.m_bmp.Width
                End If

                ' The gap goes between buttons only, not after the last one.
                If Not (ccnt1 = Me.m_socorder.Count - 1) Then cumul_offset += button_gap

            Next

        Else
            Me.m_bmp = sharebmp
            graf.DrawImage(Me.m_bmp, xi, yi, Me.m_bmp.Width, Me.m_bmp.Height)
            ' These placeholder values are written back below, keeping m_width, m_height and
            ' m_padding consistent with what Calcul sets for no buttons.
            hi = 73
            wi = 73
            button_gap = 0
            marge = 0
            Me.m_border = 0
        End If
        Me.m_width = wi
        Me.m_height = hi
        m_padding = marge
        mypen.Dispose()
        mybrush.Dispose()
        If fbrush IsNot Nothing Then fbrush.Dispose()
        If lPath IsNot Nothing Then lPath.Dispose()

    End Sub

    ''' <summary>
    ''' Builds one closed outline clockwise: top edge, top-right arc, right edge, bottom-right arc,
    ''' bottom edge, bottom-left arc, left edge, top-left arc. Each arc sweeps 90 degrees inside a
    ''' 2*radius square starting at 270, 0, 90 and 180 degrees. With radius 0 the arcs are skipped
    ''' and the four lines form a plain rectangle.
    ''' </summary>
    Sub AddRoundRect(ByVal gp As Drawing2D.GraphicsPath, ByVal X As Single, ByVal Y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single)
        gp.AddLine(X + radius, Y, X + width - (radius * 2), Y)
        If radius > 0 Then gp.AddArc(X + width - (radius * 2), Y, radius * 2, radius * 2, 270, 90)
        gp.AddLine(X + width, Y + radius, X + width, Y + height - (radius * 2))
        If radius > 0 Then gp.AddArc(X + width - (radius * 2), Y + height - (radius * 2), radius * 2,
                 radius * 2, 0, 90)
        gp.AddLine(X + width - (radius * 2), Y + height, X + radius, Y + height)
        If radius > 0 Then gp.AddArc(X, Y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
        gp.AddLine(X, Y + height - (radius * 2), X, Y + radius)
        If radius > 0 Then gp.AddArc(X, Y, radius * 2, radius * 2, 180, 90)
        gp.CloseFigure()
    End Sub

    ''' <summary>
    ''' Stretches the last chosen bitmap to the thumbnail size, falling back to the placeholder if
    ''' Calcul or Draw has not picked one yet.
    ''' </summary>
    Public Overrides Sub DrawThumbnail(ByVal graf As System.Drawing.Graphics, ByVal wi As Integer, ByVal hi As Integer)
        If m_bmp Is Nothing Then
            m_bmp = sharebmp
        End If

        graf.DrawImage(Me.m_bmp, 0, 0, wi, hi)

    End Sub

    ''' <summary>
    ''' Writes the base class CSS first, then a rule for the object's id with a 10 px padding and
    ''' the content size. A border is added only when the width in slot 3 is above 0, colored from
    ''' slot 2. The background is a PNG rendered from the fill settings and linked by a web-relative
    ''' path. The list reset suits the ul markup of the vertical HTML layout.
    ''' </summary>
    Public Overrides Function ExportCSSObject(ByVal fio As KernFileIO.KernFileIO, strCSSObj As String, strCSSFrame As String, userid As String, zindex As Integer, visible As Boolean, x As Integer, y As Integer, w As Integer, h As Integer) As Boolean
        Dim rr, gg, bb, color As Integer
        Dim alpha As Double
        Dim fname As String
        Dim cssstyle_border = ""
        Dim cssstyle_background = "background:blue;"
        Dim cssstyle_margin As String = ""


        If CInt(Me.m_displayBox(3)) > 0 Then
            m_kernel.FindColorInPalette(Me.m_displayBox(2), alpha, rr, gg, bb, color, -1)

            cssstyle_border = "border:solid " & Me.m_displayBox(3) & "px; border-color:rgb( " & rr & "," & gg & "," & bb & ") ;"
        End If
        fname = Export2DImageToFile(Me.m_displayBox(1))
        m_kernel.FindColorInPalette(Me.m_displayBox(1), alpha, rr, gg, bb, color, -1)
        cssstyle_background = "background:url( " & m_kernel.FileToRelatifPathWeb(fname) & ");background-repeat:no-repeat;"


        MyBase.ExportCSSObject(fio, strCSSObj, strCSSFrame, userid, zindex, visible, x, y, w, h)

        ' The 10 px padding here matches the 20 px that ExportDrawToFile adds to each dimension,
        ' so the background image covers the padded box.
        fio.WriteString("#" & userid & " { " & cssstyle_background & " padding: 10px; width: " & Me.m_width & "px; height:" & Me.m_height & "px;" & cssstyle_border & "overflow: visible; }")

        fio.WriteString("#" & userid & " ul { padding: 0; margin: 0; list-style-type: none;" & cssstyle_margin & "} ")

        Return True
    End Function

    ''' <summary>
    ''' Writes nothing for an object with no buttons. Each code maps to a fixed embed snippet.
    ''' Vertical output is a ul with one li per button. Horizontal output wraps each snippet in a
    ''' floated div whose top padding bottom-aligns it with the row and whose right padding spaces
    ''' it from the next. strFrameEnd is appended when it is not empty.
    ''' </summary>
    Public Overrides Function ExportHTMLLayoutObjectPre(ByVal fio As KernFileIO.KernFileIO, ByVal strFrameStart As String, ByVal strFrameEnd As String, ByVal alt As String, userid As String, ByRef tab As Integer) As Boolean
        If Me.m_socorder.Count = 0 Then
            Return True
        End If

        Dim strfb = "<div id='fb-root'></div><script src='https://connect.facebook.net/en_US/all.js#appId=YOUR_FACEBOOK_APP_ID&amp;xfbml=1'></script><fb:like href='' send='false' layout='box_count' width='43' show_faces='true' font=''></fb:like>"
        Dim strtw = "<a href='https://twitter.com/share' class='twitter-share-button' data-count='vertical'>Tweet</a><script type='text/javascript' src='https://platform.twitter.com/widgets.js'></script>"

        Dim strgo = "<script type='text/javascript' src='https://apis.google.com/js/plusone.js'></script><g:plusone size=" & Chr(34) & "tall" & Chr(34) & "></g:plusone>"
        Dim strli = "<script src='https://platform.linkedin.com/in.js' type='text/javascript'></script><script type='IN/Share' data-counter='top'></script>"
        Dim strre = "<script type='text/javascript' src='https://www.reddit.com/static/button/button3.js'></script>"
        Dim strdi = "<script src='https://widgets.digg.com/buttons.js' type='text/javascript'></script><a class='DiggThisButton DiggMedium'></a>"
        Dim strst = "<script src='https://www.stumbleupon.com/hostedbadge.php?s=5'></script>"
        Dim strtu = "<a href='https://www.tumblr.com/share' title='Share on Tumblr' style='display:inline-block; text-indent:-9999px; overflow:hidden; width:81px; height:20px; background:url(" & Chr(34) & "https://platform.tumblr.com/v1/share_1.png" & Chr(34) & ") top left no-repeat transparent;'>Share on Tumblr</a>"
        Dim strde = "<script type='text/javascript' src='https://ajax.googleapis.com/ajax/libs/jquery/1.3.2/jquery.min.js'></script><script type='text/javascript' src='https://delicious-button.googlecode.com/files/jquery.delicious-button-1.0.min.js'></script> <div style='margin-right:10px;padding-bottom:5px;'><a class='delicious-button'  href='https://delicious.com/save'>   &lt;!-- {      url:'<data:post.url/>'      ,title:'<data:post.title/>'      ,button:'wide'   } --&gt;   Save on Delicious</a></div>"

        Dim button_gap As Integer = 5
        Dim str1 As String = "<div style='float:left;padding-top:"
        Dim str2 As String = ""

        If Me.m_orientation = True Then
            fio.WriteString("<div id='" & userid & "'>")
            fio.WriteString("<ul>")

            If Me.m_socorder.Count = 0 Then
                str2 = "<img src=" & Chr(34) & "https://si2.twimg.com/profile_images/51737580/share-icon-128x128_bigger.png" & Chr(34) & " alt=" & Chr(34) & "put a bookmark here" & Chr(34) & " />"
                fio.WriteString("<li>" & str2 & "</li>")
            End If

            For ccnt2 As Integer = 0 To Me.m_socorder.Count - 1
                Select Case (Me.m_socorder(ccnt2))
                    Case "fb"
                        str2 = strfb
                    Case "tw"
                        str2 = strtw
                    Case "go"
                        str2 = strgo
                    Case "li"
                        str2 = strli
                    Case "st"
                        str2 = strst
                    Case "tu"
                        str2 = strtu
                    Case "re"
                        str2 = strre
                    Case "di"
                        str2 = strdi
                    Case "de"
                        str2 = strde
                End Select
                fio.WriteString("<li>" & str2 & "</li>")

            Next
            fio.WriteString("</ul>")
            fio.WriteString("</div>")
        Else
            fio.WriteString("<div id='" & userid & "'>")
            Dim tempstring As String
            For ccnt2 As Integer = 0 To Me.m_socorder.Count - 1
                ' A 5 px right gap follows every button except the last, matching the gaps in
                ' Draw.
                If Not (ccnt2 = Me.m_socorder.Count - 1) Then
                    button_gap = 5
                Else
                    button_gap = 0
                End If

                Select Case (Me.m_socorder(ccnt2))
                    Case "fb"
                        ' The top padding is the row height minus this button's bitmap height: a
                        ' 60-px row and a 40-px bitmap give padding-top:20px. The first case
                        ' subtracts 2 px more than the others.
                        tempstring = Me.m_height - Me.facebmp.Height - 2 & "px; padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strfb
                    Case "tw"
                        tempstring = Me.m_height - Me.twitbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strtw
                    Case "go"
                        tempstring = Me.m_height - Me.googbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strgo
                    Case "li"
                        tempstring = Me.m_height - Me.linkbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strli
                    Case "st"
                        tempstring = Me.m_height - Me.stumbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strst
                    Case "tu"
                        tempstring = Me.m_height - Me.tumbbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strtu
                    Case "re"
                        tempstring = Me.m_height - Me.reddbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strre
                    Case "di"
                        tempstring = Me.m_height - Me.diggbmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strdi
                    Case "de"
                        tempstring = Me.m_height - Me.delibmp.Height & "px;  padding-right:" & button_gap & "px;" & Chr(39) & ">"
                        str2 = strde
                End Select
                fio.WriteString(str1 & tempstring & str2 & "</div>")

            Next

            fio.WriteString("</div>")
        End If
        ' Count here is the character count of the string, so an empty frame end writes nothing.
        If strFrameEnd.Count > 0 Then fio.WriteString(strFrameEnd)



        Return True
    End Function

    ''' <summary>
    ''' Registers one script entry for the object only when it has buttons, passing the host's base
    ''' parameters through.
    ''' </summary>
    Public Overrides Function ExportToDHTML(ByVal fio As KernFileIO.KernFileIO, userid As String, strBaseParam As String) As Boolean
        If Me.m_socorder.Count = 0 Then
            Return True
        End If

        fio.WriteString("LMObjects[objindex++] = LMDiv(" & strBaseParam & ");")
        Return True
    End Function


    Public Overrides Function GetPresetName() As String
        Return Me.m_ResMan.GetString("RES_ABRVNAME")
    End Function

    Public Overrides Function GetPropertyClass() As Object
        Return Me.m_netcomclass
    End Function

    ''' <summary>
    ''' One TabSocial is shared per dllname through the shared m_tabelems dictionary. The first call
    ''' creates and initializes it; later calls Reset it to this object before adding it to the
    ''' given tab page.
    ''' </summary>
    Public Overrides Sub ShowTabElement(ByVal tab As System.Windows.Forms.TabPage)
        Dim tabelem As TabSocial

        If KernelManageObject.CLMManageObject.m_tabelems.ContainsKey(Me.m_objectwrp.dllname) = False Then
            tabelem = New TabSocial(Me, Me.m_objectwrp)
            tabelem.BackColor = Color.FromKnownColor(KnownColor.Control)
            tabelem.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
            tabelem.Init()
            KernelManageObject.CLMManageObject.m_tabelems.Add(Me.m_objectwrp.dllname, tabelem)
        Else
            tabelem = KernelManageObject.CLMManageObject.m_tabelems.Item(Me.m_objectwrp.dllname)
            tabelem.Reset(Me, Me.m_objectwrp)
        End If
        tab.Controls.Add(tabelem)
    End Sub

    ''' <summary>
    ''' tab is typed Object, so Init and Visible are resolved at run time on whatever control the
    ''' host passes.
    ''' </summary>
    Public Overrides Sub SetTabOptions(ByVal tab As Object)
        tab.Init(Me.m_objectwrp, Me.m_ResMan.GetString("RES_ABRVNAME"))
        tab.Visible = True
    End Sub

    Public Overrides Sub SetTabPosition(ByVal tab As Object)
        tab.InitTP(Me.m_objectwrp, True, True, True, False, False, True, False, False, True)
        tab.Visible = True
    End Sub

    ''' <summary>
    ''' m_displayBox and m_socorder are cloned, so later edits to either object stay its own.
    ''' </summary>
    Public Overrides Sub CopyFrom(ByVal obj As KernelManageObject.CLMManageObject)
        ' The cast throws if obj is not an OBJSocial. Calcul afterwards recomputes size and host
        ' w/h from the copied settings.
        Dim tmpobj = CType(obj, LMSocial.OBJSocial)
        Me.m_socialobj = tmpobj.m_socialobj

        Me.m_displayBox = tmpobj.m_displayBox.Clone()
        Me.m_socorder = tmpobj.m_socorder.Clone()
        Me.m_orientation = tmpobj.m_orientation
        Calcul()
    End Sub

    ''' <summary>
    ''' Returns Nothing when there are no buttons. Otherwise it renders only the background fill,
    ''' without border or buttons, into a PNG of the content size plus 20 in each dimension. The
    ''' file is named by ExportCreateFilename with suffix "default".
    ''' </summary>
    Public Function ExportDrawToFile(backtrans As Boolean, action As String) As String
        Dim resizeinfo As String = "default"
        Dim fname As String
        Dim rr, gg, bb As Integer
        Dim tempcolor1 As Drawing.Color
        Dim tempcolor2 As Drawing.Color
        Dim alpha As Double
        Dim brush As System.Drawing.Brush

        If Me.m_socorder.Count = 0 Then Return Nothing

        ' Adds 10 px on each side for the CSS padding: a 112x60 content area gives a 132x80 image.
        Dim tempbmp As New Bitmap(Me.m_width + 20, Me.m_height + 20, Imaging.PixelFormat.Format32bppArgb)

        fname = Me.ExportCreateFilename(resizeinfo)

        Dim g1 As Graphics = Graphics.FromImage(tempbmp)

        m_kernel.FindColorInPalette(Me.m_displayBox(1), alpha, rr, gg, bb, 0, -1)
        alpha *= 255

        tempcolor1 = System.Drawing.Color.FromArgb(alpha, rr, gg, bb)

        m_kernel.FindColorInPalette(Me.m_displayBox(4), alpha, rr, gg, bb, 0, -1)

        alpha *= 255

        tempcolor2 = System.Drawing.Color.FromArgb(alpha, rr, gg, bb)

        ' The gradient spans the whole image, so it lines up with the padded box in the page.
        brush = GetBrush(Me.m_displayBox(5), tempcolor1, tempcolor2, 0, 0, Me.m_width + 20, Me.m_height + 20)

        g1.FillRectangle(brush, 0, 0, Me.m_width + 20, Me.m_height + 20)

        If backtrans = True Then g1.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias


        tempbmp.Save(fname, System.Drawing.Imaging.ImageFormat.Png)
        brush.Dispose()
        g1.Dispose()
        tempbmp.Dispose()
        Return fname
    End Function

    ''' <summary>
    ''' Style 0 is a solid col1. Styles 1 to 4 are linear gradients from col1 to col2: left to
    ''' right, top to bottom, top-left to bottom-right, and bottom-left to top-right across the
    ''' frame. Style 5 is radial, and any other number returns Nothing. Callers pass the style as a
    ''' string from m_displayBox(5), so a non-numeric value fails in the implicit conversion.
    ''' </summary>
    Private Function GetBrush(ByVal GradientStyle As Integer, ByVal col1 As Color, ByVal col2 As Color, ByVal frx As Integer, ByVal fry As Integer,
                              ByVal frw As Integer, ByVal frh As Integer) As Brush
        Dim result As Brush = Nothing
        Dim tmpbrush1 As Drawing.Drawing2D.LinearGradientBrush
        Select Case GradientStyle
            Case 0 ' Solid
                result = New SolidBrush(col1)
            Case 1 ' Horizontal
                tmpbrush1 = New Drawing.Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx + frw, fry), col1, col2)
                tmpbrush1.GammaCorrection = True
                result = tmpbrush1
            Case 2 ' Vertical
                tmpbrush1 = New Drawing.Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx, fry + frh), col1, col2)
                tmpbrush1.GammaCorrection = True
                result = tmpbrush1
            Case 3 ' Horizontal-Vertical 1
                tmpbrush1 = New Drawing.Drawing2D.LinearGradientBrush(New Point(frx, fry), New Point(frx + frw, fry + frh), col1, col2)
                tmpbrush1.GammaCorrection = True
                result = tmpbrush1
            Case 4 ' Horizontal-Vertical 2
                tmpbrush1 = New Drawing.Drawing2D.LinearGradientBrush(New Point(frx, fry + frh), New Point(frx + frw, fry), col1, col2)
                tmpbrush1.GammaCorrection = True
                result = tmpbrush1
            Case 5 ' Circular
                Dim lpath As New Drawing.Drawing2D.GraphicsPath
                Dim r As Double
                Dim fx, fy As Single
                ' r is half the frame's diagonal, so the circle covers the whole frame. For a
                ' 120x90 frame, r = sqrt(3600+2025) = 75.
                r = Math.Sqrt((frw * frw / 4) + (frh * frh / 4))
                lpath.AddEllipse(New Rectangle(frx, fry, CInt(2 * r), CInt(2 * r)))
                Dim pthGrBrush As New Drawing.Drawing2D.PathGradientBrush(lpath)
                pthGrBrush.CenterColor = col1
                Dim colors() As Drawing.Color = {col2}
                pthGrBrush.SurroundColors = colors


                Dim CenterPoint As Drawing.PointF
                CenterPoint = pthGrBrush.CenterPoint
                CenterPoint.X = frx + r
                CenterPoint.Y = fry + r
                pthGrBrush.CenterPoint = CenterPoint
                ' The circle was built with its top-left at the frame origin. Shifting it by
                ' (frw/2 - r, frh/2 - r) moves its centre onto the frame centre: (60-75, 45-75) =
                ' (-15, -30) for a 120x90 frame.
                fx = frw / 2 - r
                fy = frh / 2 - r

                pthGrBrush.TranslateTransform(fx, fy)
                result = pthGrBrush

        End Select
        Return result
    End Function

    ''' <summary>
    ''' Builds &lt;page folder&gt;/images/&lt;page name without extension&gt;_&lt;object
    ''' name&gt;&lt;suffix&gt;.png and creates the images folder if needed. Example: index.html with
    ''' object obj1 and suffix "default" gives images/index_obj1default.png.
    ''' </summary>
    Public Function ExportCreateFilename(suffix As String) As String
        Dim str As String = ""

        m_kernel.GetCurrentHTMLName(str)
        Dim currenthtml As New IO.FileInfo(str)
        IO.Directory.CreateDirectory(currenthtml.DirectoryName & "/images")
        Return currenthtml.DirectoryName & "/images/" & currenthtml.Name.Substring(0, currenthtml.Name.Length - currenthtml.Extension.Length) & "_" & Me.m_objectwrp.objectname & suffix & ".png"
    End Function

    ''' <summary>
    ''' Treats the fill as transparent when the palette alpha, scaled to 0-255, is below 255. An
    ''' alpha of 0.8 gives 204 and sets backtrans.
    ''' </summary>
    Public Function Export2DImageToFile(color As String) As String
        Dim alpha As Double
        Dim tmpr As Integer
        Dim tmpg, tmpb, fnt, tmpbgcolor As Integer
        Dim backtrans As Boolean = False
        m_kernel.FindColorInPalette(color, alpha, tmpr, tmpg, tmpb, fnt, -1)
        tmpbgcolor = alpha * 255

        If tmpbgcolor < 255 Then
            backtrans = True
        End If
        Return ExportDrawToFile(backtrans, color)
    End Function

    ''' <summary>
    ''' 73x73 is the same size Calcul and Draw use for the placeholder.
    ''' </summary>
    Public Overrides Sub GetDefaultWH(ByRef w As Integer, ByRef h As Integer)
        w = 73
        h = 73
    End Sub

    Public Overrides Function WantLink() As Integer
        Return 0
    End Function


    Public Overrides Function WantDefaultMouseEvents() As Boolean
        Return False
    End Function

    Public Overrides Function WantDefaultVisualActions() As Boolean
        Return True
    End Function

    Public Overrides Function WantDefaultControlBarActions() As Boolean
        Return False
    End Function

End Class
