Imports System.IO
Imports System.Security.Cryptography

Namespace Global.COMMON

    ''' <summary>
    ''' Shown modally after an export: encrypts the plain export file SetsFilePath (export type
    ''' SetiExType, program DES) into the file the export is for: the name without its "temp"
    ''' suffix, for e-mail (type 2) with the extension ".enc". The file is AES (CBC, PKCS7) with
    ''' the key of the setting EncryptionKey: the 16-byte IV, then the cipher text.
    ''' </summary>
    Public Class frmEncryptInProc

        Private iExType As Integer = -1
        Private sFilePath As String = ""
        Private sDES As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

        Public WriteOnly Property SetiExType() As Integer
            Set(ByVal value As Integer)
                iExType = value
            End Set
        End Property

        Public WriteOnly Property SetsFilePath() As String
            Set(ByVal value As String)
                sFilePath = value
            End Set
        End Property

        Public WriteOnly Property DES() As String
            Set(ByVal value As String)
                sDES = value
            End Set
        End Property

        Private Sub frmEncryptInProc_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            Me.Refresh()
            Dim target As String = sFilePath.Substring(0, sFilePath.Length - "temp".Length)
            If iExType = 2 Then target = target.Substring(0, target.Length - 4) & ".enc"
            Using aes As Aes = Aes.Create()
                aes.Key = Convert.FromBase64String(Global.HMDA.My.Settings.EncryptionKey)
                Using output As New FileStream(target, FileMode.Create)
                    output.Write(aes.IV, 0, aes.IV.Length)
                    Using crypto As New CryptoStream(output, aes.CreateEncryptor(), CryptoStreamMode.Write),
                          input As New FileStream(sFilePath, FileMode.Open, FileAccess.Read)
                        input.CopyTo(crypto)
                    End Using
                End Using
            End Using
            Me.Close()
        End Sub

    End Class
End Namespace
