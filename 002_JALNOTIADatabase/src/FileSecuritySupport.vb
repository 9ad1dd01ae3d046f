Imports System.IO
Imports System.Security.Permissions
Imports System.Security.AccessControl


Module FileSecuritySupport


    ''' <summary>
    ''' Grants full control of the file to the account running the process, built from
    ''' UserDomainName and UserName. Any failure is rethrown with the resource message in front.
    ''' </summary>
    Public Sub AddFullSecurity(ByVal fileName As String)
        Try
            Dim userName As String = System.Environment.UserName
            Dim domainName As String = System.Environment.UserDomainName

            AddFileSecurity(fileName, domainName & ChrW(&H5C) & userName, _
            FileSystemRights.FullControl, _
            AccessControlType.Allow)
        Catch ex As Exception

            Throw New Exception(My.Resources.MSG_FileSecurity_1 & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file's current access control list, adds the given rule and writes the list back,
    ''' so existing rules stay in place.
    ''' </summary>
    Public Sub AddFileSecurity(ByVal fileName As String, ByVal account As String, ByVal rights As FileSystemRights, ByVal controlType As AccessControlType)
        Dim fSecurity As FileSecurity = File.GetAccessControl(fileName)
        Dim accessRule As FileSystemAccessRule = New FileSystemAccessRule(account, rights, controlType)

        fSecurity.AddAccessRule(accessRule)

        File.SetAccessControl(fileName, fSecurity)
    End Sub

End Module
