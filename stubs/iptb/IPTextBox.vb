' Stand-in for the third-party IP address box that frmChangeIP uses (no registry serves it):
' a plain text box with only the members the program calls. Namespace iptb is the root namespace.
Imports System.Windows.Forms

Public Class IPTextBox
    Inherits TextBox

    Public Property ToolTipText() As String = ""

    ''' <summary>
    ''' True when Text is a dotted IPv4 address: four numbers from 0 to 255.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean
        Get
            Dim parts() As String = Text.Split("."c)
            If parts.Length <> 4 Then Return False
            For Each part As String In parts
                If part.Length = 0 OrElse part.Length > 3 Then Return False
                For Each c As Char In part
                    If Not Char.IsDigit(c) Then Return False
                Next
                If Integer.Parse(part) > 255 Then Return False
            Next
            Return True
        End Get
    End Property

End Class
