Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Settings of the licence, kept in tblSetting (SettingName, SettingValue) of the desktop database, and
''' the cipher of the stored expiry date ("exd"): AES with a key made from this machine's name.
''' </summary>
Public Class LicenseManager

    ''' <summary>
    ''' Throws when the key is not stored, which the licence check treats as "not registered".
    ''' </summary>
    Public Shared Function GetSettingValues(ByVal key As String) As String
        Dim cmd As New OleDbCommand("SELECT SettingValue FROM tblSetting WHERE SettingName=?", dalConnectionHandler.Connection())
        cmd.Parameters.AddWithValue("@SettingName", key)
        Dim dt As New DataTable
        Call New OleDbDataAdapter(cmd).Fill(dt)
        Return CStr(dt.Rows(0)(0))
    End Function

    Friend Shared Sub SetSettingValue(ByVal key As String, ByVal value As String)
        Dim con As OleDbConnection = dalConnectionHandler.Connection()
        con.Open()
        Try
            Dim cmd As New OleDbCommand("DELETE FROM tblSetting WHERE SettingName=?", con)
            cmd.Parameters.AddWithValue("@SettingName", key)
            cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("INSERT INTO tblSetting(SettingName,SettingValue) VALUES(?,?)", con)
            cmd.Parameters.AddWithValue("@SettingName", key)
            cmd.Parameters.AddWithValue("@SettingValue", value)
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    Private Shared Function Cipher(ByVal useHashing As Boolean) As SymmetricAlgorithm
        Dim key As Byte() = Encoding.UTF8.GetBytes(Environment.MachineName)
        If useHashing Then key = SHA256.Create().ComputeHash(key) Else Array.Resize(key, 32)
        Dim aes As Aes = Aes.Create()
        aes.Key = key
        aes.IV = New Byte(15) {}
        Return aes
    End Function

    Friend Shared Function Encrypt(ByVal value As String, ByVal useHashing As Boolean) As String
        Dim data As Byte() = Encoding.UTF8.GetBytes(value)
        Return Convert.ToBase64String(Cipher(useHashing).CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Shared Function Decrypt(ByVal value As String, ByVal useHashing As Boolean) As String
        Dim data As Byte() = Convert.FromBase64String(value)
        Return Encoding.UTF8.GetString(Cipher(useHashing).CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function
End Class
