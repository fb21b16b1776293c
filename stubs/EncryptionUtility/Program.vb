Imports System.Security.Cryptography
Imports System.Xml.Linq

' Stand-in for "Encryption Utility.exe": decrypts an export file that the program encrypted
' (COMMON.frmEncryptInProc: AES, the 16-byte IV then the cipher text, key from the setting
' EncryptionKey in HMDA.exe.config beside this program). "Encryption Utility.exe [file [output]]";
' without a file it asks for one. The output defaults to the file's name with the extension .DAT.
Module Program

    Sub Main(ByVal args As String())
        Dim file As String = If(args.Length > 0, args(0), "")
        If file = "" Then
            Dim pick As New OpenFileDialog With {.Title = "Decrypt an HMDA submission file", .Filter = "Encrypted HMDA file (*.ENC)|*.ENC;*.enc|All files (*.*)|*.*"}
            If pick.ShowDialog() <> DialogResult.OK Then Return
            file = pick.FileName
        End If
        Dim output As String = If(args.Length > 1, args(1), Path.ChangeExtension(file, ".DAT"))
        Dim config As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HMDA.exe.config")
        Dim key As String = XDocument.Load(config).Descendants("setting").First(Function(s) s.@name = "EncryptionKey").Value.Trim

        Using aes As Aes = Aes.Create(), input As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim iv(15) As Byte
            input.Read(iv, 0, iv.Length)
            aes.Key = Convert.FromBase64String(key)
            aes.IV = iv
            Using crypto As New CryptoStream(input, aes.CreateDecryptor(), CryptoStreamMode.Read), plain As New FileStream(output, FileMode.Create)
                crypto.CopyTo(plain)
            End Using
        End Using
        If args.Length = 0 Then MessageBox.Show("Decrypted " & file & " into " & output & ".", "Encryption Utility")
    End Sub

End Module
