Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Module modLizenz
    ''' <summary>
    ''' This machine's ID as a number in text, the same on every call on one machine: taken from the
    ''' system's machine identity (/etc/machine-id where there is one, else the machine name).
    ''' Registration keys carry it and RegDatenlesen compares it with CLng.
    ''' </summary>
    Public Function GetMachineID() As String
        Dim strQuelle As String = Environment.MachineName
        If File.Exists("/etc/machine-id") Then strQuelle = File.ReadAllText("/etc/machine-id").Trim()

        Using md5Hash As MD5 = MD5.Create()
            Return CStr(BitConverter.ToInt32(md5Hash.ComputeHash(Encoding.UTF8.GetBytes(strQuelle)), 0) And Integer.MaxValue)
        End Using
    End Function
End Module
