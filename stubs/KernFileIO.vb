' Stand-in for the host's KernFileIO library, which can't be had: the reader and writer of the
' page file, here over a text file, one string a line.
Namespace KernFileIO

    Public Class KernFileIO

        Private m_reader As IO.StreamReader
        Private m_writer As IO.StreamWriter

        Public Sub New(ByVal filename As String, ByVal forWriting As Boolean)
            If forWriting Then
                m_writer = New IO.StreamWriter(filename)
            Else
                m_reader = New IO.StreamReader(filename)
            End If
        End Sub

        Public Sub WriteString(ByVal str As String)
            m_writer.Write(str & vbCrLf)
        End Sub

        ''' <summary>
        ''' Reads the next line; throws at the end of the file.
        ''' </summary>
        Public Sub LoadStringW(ByRef str As String)
            str = m_reader.ReadLine()
            If str Is Nothing Then Throw New IO.EndOfStreamException()
        End Sub

        Public Sub Close()
            If m_reader IsNot Nothing Then m_reader.Close()
            If m_writer IsNot Nothing Then m_writer.Close()
        End Sub

    End Class

End Namespace
