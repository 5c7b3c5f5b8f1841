' Stand-in for the maker's file operations (Framework.IOOperations): the MD5 of a file and its hex
' text, upper case with no separators.
Imports System.IO
Imports System.Security.Cryptography

Namespace IOOperations

    Public Enum IOFormatter
        arabic
    End Enum

    Public Class IOOperations

        Public Sub init(ByVal enmFormatter As IOFormatter)
        End Sub

        Public Function calculateMD5HashOfFile(ByVal strPath As String) As Byte()
            Using objMD5 As MD5 = MD5.Create(), objStream As FileStream = File.OpenRead(strPath)
                Return objMD5.ComputeHash(objStream)
            End Using
        End Function

    End Class

    Public Class stringOperations

        Public Function getHexStringFromByteArray(ByVal bytWerte() As Byte) As String
            Return BitConverter.ToString(bytWerte).Replace("-", String.Empty)
        End Function

    End Class

End Namespace
