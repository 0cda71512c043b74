''' <summary>
''' Encrypts ("encrypt") or decrypts ("decrypt") the file filetoopen into filetosave with AES, the
''' key made from password.
''' </summary>
Public Class crypt
    Public filetoopen As String
    Public filetosave As String
    Public password As String
    Private mblnEncrypt As Boolean

    Public Sub New(ByVal strAction As String)
        mblnEncrypt = (strAction = "encrypt")
    End Sub

    ''' <summary>
    ''' Writes the result to filetosave when one is set, and returns the plain text of the two.
    ''' </summary>
    Public Function cryptIt() As System.Text.StringBuilder
        Dim objKey As New System.Security.Cryptography.Rfc2898DeriveBytes(password, System.Text.Encoding.UTF8.GetBytes("GarroVo.crypt"), 1000)
        Dim objAes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
        objAes.Key = objKey.GetBytes(32)
        objAes.IV = objKey.GetBytes(16)

        Dim abytIn() As Byte = IO.File.ReadAllBytes(filetoopen)
        Dim objTransform As System.Security.Cryptography.ICryptoTransform
        If mblnEncrypt Then
            objTransform = objAes.CreateEncryptor()
        Else
            objTransform = objAes.CreateDecryptor()
        End If
        Dim abytOut() As Byte = objTransform.TransformFinalBlock(abytIn, 0, abytIn.Length)
        If filetosave <> "" Then
            IO.File.WriteAllBytes(filetosave, abytOut)
        End If

        If mblnEncrypt Then
            Return New System.Text.StringBuilder(System.Text.Encoding.UTF8.GetString(abytIn))
        End If
        Return New System.Text.StringBuilder(System.Text.Encoding.UTF8.GetString(abytOut))
    End Function
End Class
