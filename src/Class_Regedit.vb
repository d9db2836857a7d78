Imports Microsoft.Win32

''' <summary>
''' The current user's Run entry that starts the program with the system.
''' </summary>
Public Class Class_Regedit
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' CreateSubKey opens the Run key or creates it when it is absent, so writing does not depend
    ''' on the key already existing; an existing value under the same Name is overwritten.
    ''' </summary>
    Public Sub WriteReg(ByVal ExePath As String, ByVal Name As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RunKey)
            key.SetValue(Name, ExePath)
        End Using
    End Sub

    ''' <summary>
    ''' OpenSubKey returns Nothing when the Run key is missing, so that case reads as not registered
    ''' instead of failing.
    ''' </summary>
    Public Function ReadReg(ByVal Name As String) As Boolean
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey)
            Return key IsNot Nothing AndAlso key.GetValue(Name) IsNot Nothing
        End Using
    End Function

    ''' <summary>
    ''' Passing False to DeleteValue makes removing an absent Name do nothing instead of throwing.
    ''' </summary>
    Public Sub DelectReg(ByVal Name As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RunKey)
            key.DeleteValue(Name, False)
        End Using
    End Sub
End Class
