' Replacement for the maker's library ixnoviaUniversal: string encryption, file names, web
' services and the data grid.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms

Namespace ixnoviaUniversal.Strings

    Public Class Stringfunctions

        ''' <summary>
        ''' AES with the given key and a random IV put in front; the result is Base64 text.
        ''' </summary>
        Public Shared Function EncryptString(key() As Byte, text As String) As String
            Using aes As Aes = Aes.Create()
                aes.Key = key
                aes.GenerateIV()
                Dim plain() As Byte = Encoding.UTF8.GetBytes(text)
                Dim cipher() As Byte = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
                Return Convert.ToBase64String(aes.IV.Concat(cipher).ToArray)
            End Using
        End Function

        Public Shared Function DecryptString(key() As Byte, text As String) As String
            Dim data() As Byte = Convert.FromBase64String(text)
            Using aes As Aes = Aes.Create()
                aes.Key = key
                aes.IV = data.Take(16).ToArray
                Dim plain() As Byte = aes.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16)
                Return Encoding.UTF8.GetString(plain)
            End Using
        End Function

    End Class

End Namespace

Namespace ixnoviaUniversal

    Public Class Files

        Public Class SplitFileNameResult
            Public Property FileNameBody As String
        End Class

        Public Shared Function SplitFileName(fullFileName As String) As SplitFileNameResult
            Return New SplitFileNameResult With {.FileNameBody = IO.Path.GetFileNameWithoutExtension(fullFileName)}
        End Function

    End Class

    ''' <summary>
    ''' A DataGridView with DeselectAll.
    ''' </summary>
    Public Class DataGridview
        Inherits System.Windows.Forms.DataGridView

        Public Sub DeselectAll()
            ClearSelection()
        End Sub

    End Class

End Namespace

Namespace ixnoviaUniversal.Web

    ''' <summary>
    ''' Only declared by the program.
    ''' </summary>
    Public Class WebServices
    End Class

End Namespace
