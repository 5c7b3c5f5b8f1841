' Stand-in for the maker's file icons (Framework.FileImageIndex), which read the system's icons: each
' call gives a blank 16 x 16 placeholder.
Namespace FileImageIndex

    Public Class FileImageIndex

        Public Function GetFolderIcon(ByVal blnOpen As Boolean) As Image
            Return New Bitmap(16, 16)
        End Function

        Public Function GetIconImage(ByVal strFileName As String) As Image
            Return New Bitmap(16, 16)
        End Function

    End Class

End Namespace
