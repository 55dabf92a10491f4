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
            Dim number As Byte
            Return parts.Length = 4 AndAlso Array.TrueForAll(parts, Function(part) part.Length <= 3 AndAlso Byte.TryParse(part, Globalization.NumberStyles.None, Nothing, number))
        End Get
    End Property

End Class
