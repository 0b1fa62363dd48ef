' Stand-in for the Elegant.Ui control library, which can't be had: its check box is a plain
' Windows Forms check box with the designer's Id.
Namespace Elegant.Ui

    Public Class CheckBox
        Inherits System.Windows.Forms.CheckBox

        Public Property Id As String

    End Class

End Namespace
