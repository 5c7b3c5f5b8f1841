' Stand-in for the drive list of the VB6 compatibility library
' (Microsoft.VisualBasic.Compatibility.VB6.DriveListBox), which is not to be had: a ComboBox whose
' items are the machine's drives.
Imports System.IO

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each objLaufwerk As DriveInfo In DriveInfo.GetDrives()
                ' "C:\" is listed as "C:", a mount point such as "/" as it is.
                Items.Add(If(objLaufwerk.Name.Length > 1, objLaufwerk.Name.TrimEnd("\"c), objLaufwerk.Name))
            Next
        End Sub

        ''' <summary>
        ''' The selected drive; setting it selects the first drive that starts with the value.
        ''' </summary>
        Public Property Drive() As String
            Get
                Return If(SelectedIndex > -1, Items(SelectedIndex).ToString(), String.Empty)
            End Get
            Set(ByVal value As String)
                For i As Integer = 0 To Items.Count - 1
                    If Items(i).ToString().StartsWith(value, StringComparison.OrdinalIgnoreCase) Then
                        SelectedIndex = i
                        Exit Property
                    End If
                Next
                Throw New IOException("Device unavailable: " & value)
            End Set
        End Property

    End Class

End Namespace
