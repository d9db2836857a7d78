Imports System.Net.NetworkInformation
Imports System.Security.Cryptography

''' <summary>
''' The machine code and the registration code that a registration of this machine must match.
''' </summary>
Public Class RegCheck
    ''' <summary>
    ''' The address of the first network adapter that has one, other than loopback, as 12 hex digits.
    ''' </summary>
    Public Function GetMACAddress() As String
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                Dim mac As String = nic.GetPhysicalAddress().ToString()
                If mac <> "" AndAlso mac.Trim("0"c) <> "" Then Return mac
            End If
        Next
        Return "000000000000"
    End Function

    ''' <summary>
    ''' The registration code of machine ComputerID for the edition Para (1, 3, 5 or 7).
    ''' </summary>
    Public Function RegCount(ByVal ComputerID As String, ByVal Para As Short) As String
        Dim code As String = MD5Create(StrReverse(ComputerID) & "#" & (Para * 7 + 3).ToString())
        Return Mid(MD5Create(code & ComputerID), 9, 16).ToUpper()
    End Function

    ''' <summary>
    ''' The MD5 of Text's UTF-8 bytes as 32 lower-case hex digits.
    ''' </summary>
    Public Function MD5Create(ByVal Text As String) As String
        Using md5 As MD5 = MD5.Create()
            Dim hash() As Byte = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Text))
            Return BitConverter.ToString(hash).Replace("-", "").ToLower()
        End Using
    End Function
End Class
