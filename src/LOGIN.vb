''' <summary>
''' Collects a user name and password, keeps both under the current user's registry key named after
''' the product, and exposes the chosen password through the shared ŞİFRE field. On load, the saved
''' values fill the text boxes. Every key release in either box writes both values back, with the
''' password encrypted by Windows data protection for the current user and stored as Base64.
''' Confirming with the first button or Enter copies the password into ŞİFRE and hides the form,
''' while the second button sets ŞİFRE to an empty string before hiding.
''' </summary>
Public Class LOGIN
    Public Shared ŞİFRE As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ŞİFRE = TB02_SIFRE.Text
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ŞİFRE = ""
        Me.Hide()
    End Sub

    Sub REGISTRY_SETVALUE()
        ' Registry write errors are skipped, so typing carries on even when a value cannot be
        ' saved.
        On Error Resume Next
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB01_USER.Text", TB01_USER.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB02_SIFRE.Text", SIFRE_KORU(TB02_SIFRE.Text))
    End Sub
    Private Shared Function SIFRE_KORU(ByVal metin As String) As String
        If String.IsNullOrEmpty(metin) Then Return ""
        Dim veri As Byte() = System.Text.Encoding.UTF8.GetBytes(metin)
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(veri, Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function
    Private Shared Function SIFRE_COZ(ByVal deger As String) As String
        If String.IsNullOrEmpty(deger) Then Return ""
        Try
            Dim veri As Byte() = System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(deger), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)
            Return System.Text.Encoding.UTF8.GetString(veri)
        Catch ex As FormatException
            ' Text that is not Base64, or cannot be decrypted for this user, is returned
            ' unchanged, so an unencrypted value already in the registry still loads.
            Return deger
        Catch ex As System.Security.Cryptography.CryptographicException
            Return deger
        End Try
    End Function
    Sub REGISTRY_GETVALUE()
        Dim AAA As Double = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB01.Text", "40")
        ' GetValue returns Nothing when the key itself is missing, so the If fallback supplies the
        ' same default then.
        TB01_USER.Text = If(CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB01_USER.Text", "OGRENCI")), "OGRENCI")
        TB02_SIFRE.Text = SIFRE_COZ(CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName, "TB02_SIFRE.Text", "")))


    End Sub
    Private Sub LOGIN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        REGISTRY_GETVALUE()
    End Sub

    Private Sub TB01_USER_KeyUp(sender As Object, e As KeyEventArgs) Handles TB01_USER.KeyUp
        REGISTRY_SETVALUE()
    End Sub

    Private Sub TB02_SIFRE_KeyUp(sender As Object, e As KeyEventArgs) Handles TB02_SIFRE.KeyUp
        REGISTRY_SETVALUE()
        If e.KeyCode = Keys.Enter Then
            ŞİFRE = TB02_SIFRE.Text
            Me.Hide()
        End If
    End Sub
End Class
