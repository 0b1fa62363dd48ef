' Exposes a social object's properties to a property grid. The constructor binds the kernel object
' through the base class and keeps the managed object. Four inherited properties are re-declared
' read-only and hidden from the grid. Code reads and writes the managed object's m_socialobj,
' pushing an undo record before each change.
Imports System.ComponentModel
Imports KernelManageObject
Imports LMWebCreatorKernelRes11


Public Class SocialPropertyClass
    Inherits ClassBasePropertiesObject

    ''' <summary>
    ''' Backing store for Code; it is set once in the constructor.
    ''' </summary>
    Private m_Social As OBJSocial = Nothing

    Sub New(ByVal objet As LMHypKernelWrp11.CLMObject, ByVal manobjet As CLMManageObject)

        MyBase.New()
        SetObjectBase(objet)
        m_Social = manobjet

    End Sub

#Region "Proprietes"

    '-----------------------------------------------------------------------------------------------
    '                               Proprietes
    '-----------------------------------------------------------------------------------------------


    <Browsable(False)>
    Public Overloads ReadOnly Property Link() As CLink
        Get
            ' Redeclared read-only, so the grid shows no editor for these inherited values.
            Return MyBase.Link
        End Get
    End Property


	<Browsable(False)>
	Public Overloads ReadOnly Property ToolTip() As String
		Get
			Return MyBase.ToolTip
		End Get
	End Property


	<Browsable(False)>
	Public Overloads ReadOnly Property RollOver() As String
		Get
			Return MyBase.RollOver
		End Get
	End Property


    <Browsable(False)>
    Public Overloads ReadOnly Property Event_Action() As String
        Get
            Return MyBase.Event_Action
        End Get
    End Property


    <Browsable(False)>
    Public Overloads Property Code() As String
        Get
            Return m_Social.m_socialobj
        End Get
        Set(ByVal Value As String)

            Try
                ' The undo snapshot is taken before the assignment, so undoing restores the
                ' previous code.
                m_kernel.PushUndoModifyObject(m_object, True)
                m_Social.m_socialobj = Value

            Catch
            End Try

        End Set
    End Property

#End Region

End Class
