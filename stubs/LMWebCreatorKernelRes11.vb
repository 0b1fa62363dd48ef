' Stand-in for the host's LMWebCreatorKernelRes11 library, which can't be had: the base of the
' property classes, the link, the controls' set-up, the general and position tabs that show what
' they are given, and a colour picker over the kernel's palette.
Imports LMHypKernelWrp11

Namespace LMWebCreatorKernelRes11

    Public Class CLink
    End Class

    Public Class ClassBasePropertiesObject

        Protected m_kernel As CLMKernel
        Protected m_object As CLMObject

        Public Sub SetObjectBase(ByVal objet As CLMObject)
            m_object = objet
            objet.GetKernel(m_kernel)
        End Sub

        Public ReadOnly Property Link() As CLink = New CLink
        Public ReadOnly Property ToolTip() As String = ""
        Public ReadOnly Property RollOver() As String = ""
        Public ReadOnly Property Event_Action() As String = ""

    End Class

    Public Module VBHelpers

        ''' <summary>
        ''' The host dresses the controls in its own look here; the stand-in leaves them as they are.
        ''' </summary>
        Public Sub LMInitControls(ByVal controls As Control.ControlCollection, ByVal kernel As CLMKernel)
        End Sub

    End Module

    Public Class LMTabGeneral
        Inherits UserControl

        Protected m_label As New Label With {.AutoSize = True}

        Public Sub New()
            Controls.Add(m_label)
        End Sub

        Public Sub Init(ByVal obj As CLMObject, ByVal title As String)
            m_label.Text = title & ": " & obj.objectname
        End Sub

    End Class

    Public Class LMTabPosition
        Inherits LMTabGeneral

        Public Sub InitTP(ByVal obj As CLMObject, ByVal ParamArray flags As Boolean())
            m_label.Text = obj.objectname & ": " & obj.w & " x " & obj.h & vbCrLf & String.Join(", ", flags)
        End Sub

    End Class

    Public Class UCLibColorCombo
        Inherits UserControl

        Private m_combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private m_couleur As String = ""

        Public Property CheckBoxTrans As Boolean
        Public Property ComboOffsetX As Integer
        Public Property HideTrans As Boolean
        Public Property LabelOffsetX As Integer
        Public Property NoPalette As Boolean

        Public Event SettingChanged()

        Public Sub New()
            m_combo.Dock = DockStyle.Fill
            Controls.Add(m_combo)
            AddHandler m_combo.SelectionChangeCommitted, AddressOf Picked
        End Sub

        Public Sub Init(ByVal kernel As CLMKernel)
            m_combo.Items.Clear()
            m_combo.Items.AddRange(kernel.Palette.Keys.ToArray())
            Couleur = m_couleur
        End Sub

        ''' <summary>
        ''' The colour set, an opacity suffix included, or the palette name the user picked.
        ''' </summary>
        Public Property Couleur As String
            Get
                Return m_couleur
            End Get
            Set(ByVal value As String)
                m_couleur = value
                m_combo.SelectedItem = value.Split(":"c)(0)
            End Set
        End Property

        Private Sub Picked(ByVal sender As Object, ByVal e As EventArgs)
            m_couleur = m_combo.SelectedItem
            RaiseEvent SettingChanged()
        End Sub

    End Class

End Namespace
