' Edits the settings of a social-sharing object in a Windows Forms panel, moving values both ways
' between the controls and an OBJSocial instance. The constructor gets the kernel and language
' from the wrapped object and prepares the controls. Init then fills the display list and loads
' the object's stored settings into the controls. Each change handler writes its new value into
' displayBox or socorder and calls UpdateObject, which records an undo step, pushes every setting
' back through setSocialObjects and asks the kernel to reflect the size change. Handlers return
' early until Init has finished, so loading values does not write them back.
Imports KernelManageObject
Imports KernFileIO
Imports System.Windows.Forms

Public Class TabSocial
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the two-letter network codes in the order the user ticked them, such as {"tw", "fb"}.
    ''' It is read from and written back to m_social.m_socorder.
    ''' </summary>
    Public socorder As ArrayList
    ''' <summary>
    ''' Slot meanings, as used by setSocialObjects and getSocialObjects: 0 display item text, 1
    ''' Bodystartuclibcol.Couleur, 2 borderccbo.Couleur, 3 border width, 4 BodyEnduclibcol.Couleur,
    ''' 5 gradientStylecbo index.
    ''' </summary>
    Public displayBox() As String
    Public isSolo As Boolean
    Public socialObject As ArrayList
    Public orientation As Boolean
    Dim actirads As ArrayList
    Public m_objwrp As LMHypKernelWrp11.CLMObject
    Public m_social As LMSocial.OBJSocial
    Public m_kernel As LMHypKernelWrp11.CLMKernel
    ''' <summary>
    ''' Every change handler checks this flag. It stays false while the constructor and Init set
    ''' control values, so those programmatic changes are not treated as user edits.
    ''' </summary>
    Private m_blnInitDone As Boolean = False
    Public lang As String
    Public slang As String
    Dim ResMan As System.Resources.ResourceManager = New System.Resources.ResourceManager("LMSocial.strings", Me.GetType().Assembly)

    Sub New(ByVal objmanage As OBJSocial, ByVal obj As LMHypKernelWrp11.CLMObject)
        Dim arrLang() As String
        m_social = objmanage
        m_objwrp = obj
        m_objwrp.GetKernel(m_kernel)
        m_kernel.GetAppliactionLanguage(lang)
        ' The language is split on the dash, so "fr-CA" gives lang "fr" and slang "CA". Index 1 is
        ' read, so the kernel's language value must contain a dash.
        arrLang = lang.Split("-"c)
        lang = arrLang(0)
        slang = arrLang(1)
        socorder = New ArrayList
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        Me.isSolo = False
        Me.socialObject = New ArrayList
        displayBox = New String() {"", "", "", ""}
        Me.orientation = True

        ' These controls take m_kernel, so it has to be fetched first, which happens on the
        ' GetKernel line above.
        Me.borderccbo.Init(m_kernel)
        Me.Bodystartuclibcol.Init(m_kernel)
        Me.BodyEnduclibcol.Init(m_kernel)
        ' This fires gradientStylecbo_SelectedIndexChanged, but the handler exits because
        ' m_blnInitDone is still false.
        Me.gradientStylecbo.SelectedIndex = 0


        LMWebCreatorKernelRes11.VBHelpers.LMInitControls(Me.Controls, m_kernel)

        actirads = New ArrayList

    End Sub

    ''' <summary>
    ''' Loads the object only once until Reset clears the flag. fillSocialBox must run before
    ''' getSocialObjects, so that the stored display text in displayBox(0) can be matched against an
    ''' existing item.
    ''' </summary>
    Public Sub Init()
        If m_blnInitDone Then Exit Sub
        fillSocialBox()
        getSocialObjects()

        m_blnInitDone = True
    End Sub

    ''' <summary>
    ''' Rebinds the tab to another object. Clearing the flag first lets Init reload the controls and
    ''' keeps the handlers quiet while the controls take the new object's values.
    ''' </summary>
    Public Sub Reset(ByVal objmanage As OBJSocial, ByVal obj As LMHypKernelWrp11.CLMObject)
        m_blnInitDone = False
        m_social = objmanage
        m_objwrp = obj

        Init()
    End Sub

    Private Sub fillSocialBox()
        ' Clearing first stops items from doubling up when Reset runs Init again. The item text
        ' itself is what gets stored in displayBox(0).
        displaycbo.Items.Clear()
        displaycbo.Items.Add("Slide")
        displaycbo.Items.Add("Static")
        displaycbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies every control into displayBox, which is a String array, so the numeric values are
    ''' converted implicitly. It then hands displayBox, the orientation and socorder to m_social and
    ''' runs Calcul on them.
    ''' </summary>
    Public Sub setSocialObjects()
        displayBox(0) = Me.displaycbo.SelectedItem
        displayBox(1) = Me.Bodystartuclibcol.Couleur
        displayBox(2) = Me.borderccbo.Couleur
        displayBox(3) = Me.borderwidthnud.Value
        displayBox(4) = Me.BodyEnduclibcol.Couleur
        displayBox(5) = Me.gradientStylecbo.SelectedIndex

        m_social.m_orientation = Me.verticalRad.Checked
        m_social.m_displayBox = displayBox
        m_social.m_socorder = socorder
        m_social.Calcul()
    End Sub

    ''' <summary>
    ''' Does the reverse of setSocialObjects: it loads the object's stored settings into the
    ''' controls.
    ''' </summary>
    Public Sub getSocialObjects()

        displayBox = m_social.m_displayBox

        Me.displaycbo.SelectedItem = displayBox(0)
        Me.Bodystartuclibcol.Couleur = displayBox(1)
        Me.borderccbo.Couleur = displayBox(2)
        ' The string converts to Decimal. A NumericUpDown throws if the value falls outside its
        ' Minimum to Maximum range.
        Me.borderwidthnud.Value = displayBox(3)
        Me.BodyEnduclibcol.Couleur = displayBox(4)
        Me.gradientStylecbo.SelectedIndex = displayBox(5)
        socorder = m_social.m_socorder
        Me.verticalRad.Checked = m_social.m_orientation
        ' Set explicitly so that the two orientation buttons always disagree after a load.
        Me.HorizontalRad.Checked = Not Me.verticalRad.Checked
        ' Each entry ticks at most one box: the first matching code in this chain wins. The boxes
        ' are cleared first, as a Reset tab still shows the previous object's.
        For Each chk As CheckBox In Me.GroupBox1.Controls
            chk.Checked = False
        Next
        ' Contains is run on each stored code. For example, {"tw", "fb"} ticks twitActiveChk and
        ' faceActiveChk.
        For indexNum As Integer = 0 To socorder.Count - 1
            If socorder(indexNum).Contains("fb") Then
                Me.faceActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("tw") Then
                Me.twitActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("li") Then
                Me.linkActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("de") Then
                Me.deliActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("di") Then
                Me.diggActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("re") Then
                Me.reddActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("tu") Then
                Me.tumbActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("go") Then
                Me.googActiveChk.Checked = True
            ElseIf socorder(indexNum).Contains("st") Then
                Me.stumActiveChk.Checked = True
            End If
        Next
    End Sub

    Public Sub makeStandalone(ByRef loner As RadioButton)

        ' The RadioButton passed in is unchecked, and every other RadioButton held in actirads is
        ' checked.
        For standIndex As Integer = 0 To actirads.Count - 1
            If loner.Equals(TryCast(actirads(standIndex), System.Windows.Forms.RadioButton)) Then
                loner.Checked = False
            Else
                TryCast(actirads(standIndex), System.Windows.Forms.RadioButton).Checked = True
            End If
        Next standIndex
    End Sub

    Private Function validateAddGroup() As Boolean

        ' Adding a network is allowed straight away unless isSolo is set. In that case the user
        ' must confirm, and a Yes moves displaycbo back to index 0.
        If isSolo Then
            Dim result As DialogResult = MessageBox.Show(m_social.m_ResMan.GetString("RES_GROUPING_ERROR"), m_social.m_ResMan.GetString("RES_AREYOUSURE"), MessageBoxButtons.YesNo)
            If result = System.Windows.Forms.DialogResult.Yes Then
                ' If the index actually changes, this fires displaycbo_SelectedIndexChanged, which
                ' runs its own UpdateObject before the add completes.
                displaycbo.SelectedIndex = 0
                Return True
            Else : Return False
            End If
        Else
            Return True
        End If
    End Function

    Private Function validateAddStandalone(ByRef radio As RadioButton) As Boolean

        ' Asks for confirmation. A Yes applies makeStandalone to the given radio before returning
        ' True.
        Dim result As DialogResult = MessageBox.Show(m_social.m_ResMan.GetString("RES_STANDALONE_ERROR"), m_social.m_ResMan.GetString("RES_AREYOUSURE"), MessageBoxButtons.YesNo)
        If result = System.Windows.Forms.DialogResult.Yes Then
            makeStandalone(radio)
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' The undo snapshot is pushed before setSocialObjects changes m_social, so undo can restore
    ''' the previous settings. ReflectSizeChange runs last, so the kernel sees the object after
    ''' Calcul.
    ''' </summary>
    Public Sub UpdateObject()
        m_kernel.PushUndoModifyObject(m_objwrp, False)
        Me.setSocialObjects()

        m_kernel.ReflectSizeChange(Me.m_objwrp.objectname)
    End Sub

    Private Sub displaycbo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles displaycbo.SelectedIndexChanged
        If Not m_blnInitDone Then Exit Sub
        ' setSocialObjects rewrites this slot from the same control anyway, so both paths store
        ' the selected item text.
        displayBox(0) = displaycbo.SelectedItem
        UpdateObject()
    End Sub


    Private Sub borderwidthnud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles borderwidthnud.ValueChanged
        If Not m_blnInitDone Then Exit Sub
        displayBox(3) = borderwidthnud.Value
        UpdateObject()
    End Sub

    Private Sub bgccbo_SettingChanged() Handles Bodystartuclibcol.SettingChanged
        If Not m_blnInitDone Then Exit Sub
        displayBox(1) = Me.Bodystartuclibcol.Couleur
        UpdateObject()
    End Sub

    Private Sub borderccbo_SettingChanged() Handles borderccbo.SettingChanged
        If Not m_blnInitDone Then Exit Sub
        displayBox(2) = Me.borderccbo.Couleur
        UpdateObject()
    End Sub

    Private Sub diggActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles diggActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If diggActiveChk.Checked = False Then
            ' ArrayList.Remove does nothing if the code is absent. Because of this, the handler
            ' can re-enter safely when a refused add sets Checked back to False.
            socorder.Remove("di")
        Else
            ' New codes are appended, so socorder keeps the order in which networks were switched
            ' on. The Contains check keeps each code unique. A refused add unticks the box again,
            ' and UpdateObject below still runs.
            If validateAddGroup() Then
                If (Not socorder.Contains("di")) Then
                    socorder.Add("di")
                End If
            Else : diggActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same pattern as the digg handler, using the code "li". On a refused add, the handler
    ''' re-enters when the box is unticked, so UpdateObject runs twice.
    ''' </summary>
    Private Sub linkActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles linkActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If linkActiveChk.Checked = False Then
            socorder.Remove("li")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("li")) Then
                    socorder.Add("li")
                End If
            Else : linkActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "tu".
    ''' </summary>
    Private Sub tumbActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tumbActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If tumbActiveChk.Checked = False Then
            socorder.Remove("tu")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("tu")) Then
                    socorder.Add("tu")
                End If
            Else : tumbActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "st".
    ''' </summary>
    Private Sub stumActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stumActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If stumActiveChk.Checked = False Then
            socorder.Remove("st")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("st")) Then
                    socorder.Add("st")
                End If
            Else : stumActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "re".
    ''' </summary>
    Private Sub reddActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles reddActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If reddActiveChk.Checked = False Then
            socorder.Remove("re")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("re")) Then
                    socorder.Add("re")
                End If
            Else : reddActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "de".
    ''' </summary>
    Private Sub deliActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles deliActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If deliActiveChk.Checked = False Then
            socorder.Remove("de")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("de")) Then
                    socorder.Add("de")
                End If
            Else : deliActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "go".
    ''' </summary>
    Private Sub googActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles googActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If googActiveChk.Checked = False Then
            socorder.Remove("go")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("go")) Then
                    socorder.Add("go")
                End If
            Else : googActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    ''' <summary>
    ''' Same add/remove pattern, using the code "tw".
    ''' </summary>
    Private Sub twitActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles twitActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If twitActiveChk.Checked = False Then
            socorder.Remove("tw")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("tw")) Then
                    socorder.Add("tw")
                End If
            Else : twitActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub


    ''' <summary>
    ''' Same add/remove pattern, using the code "fb".
    ''' </summary>
    Private Sub faceActiveChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles faceActiveChk.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        If faceActiveChk.Checked = False Then
            socorder.Remove("fb")
        Else
            If validateAddGroup() Then
                If (Not socorder.Contains("fb")) Then
                    socorder.Add("fb")
                End If
            Else : faceActiveChk.Checked = False
            End If
        End If
        UpdateObject()
    End Sub

    Private Sub verticalRad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles verticalRad.CheckedChanged
        If Not m_blnInitDone Then Exit Sub
        ' setSocialObjects reads verticalRad.Checked directly, so the orientation field only
        ' mirrors the button.
        Me.orientation = Me.verticalRad.Checked
        UpdateObject()
    End Sub

    Private Sub gradientStylecbo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gradientStylecbo.SelectedIndexChanged
        If Not m_blnInitDone Then Exit Sub
        ' No displayBox write is needed here, because setSocialObjects reads
        ' gradientStylecbo.SelectedIndex into slot 5.
        UpdateObject()
    End Sub


    Private Sub BodyEnduclibcol_SettingChanged() Handles BodyEnduclibcol.SettingChanged
        If Not m_blnInitDone Then Exit Sub
        ' setSocialObjects reads BodyEnduclibcol.Couleur into slot 4, so the handler only needs to
        ' trigger the update.
        UpdateObject()
    End Sub
End Class
