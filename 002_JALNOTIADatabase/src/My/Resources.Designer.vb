Namespace My.Resources

    ''' <summary>
    ''' The library's strings, kept in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("JALNOTIA.Database.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MSG_DBBackup_1() As String
            Get
                Return ResourceManager.GetString("MSG_DBBackup_1")
            End Get
        End Property

        Friend ReadOnly Property MSG_DBBackup_2() As String
            Get
                Return ResourceManager.GetString("MSG_DBBackup_2")
            End Get
        End Property

        Friend ReadOnly Property MSG_Exception_DBOpen() As String
            Get
                Return ResourceManager.GetString("MSG_Exception_DBOpen")
            End Get
        End Property

        Friend ReadOnly Property MSG_Exception_DBDatasetCreate() As String
            Get
                Return ResourceManager.GetString("MSG_Exception_DBDatasetCreate")
            End Get
        End Property

        Friend ReadOnly Property MSG_Exception_NoIDsSelected() As String
            Get
                Return ResourceManager.GetString("MSG_Exception_NoIDsSelected")
            End Get
        End Property

        Friend ReadOnly Property MSG_UnsupportedFunction() As String
            Get
                Return ResourceManager.GetString("MSG_UnsupportedFunction")
            End Get
        End Property

        Friend ReadOnly Property MSG_ExceptionCheckError() As String
            Get
                Return ResourceManager.GetString("MSG_ExceptionCheckError")
            End Get
        End Property

        Friend ReadOnly Property MSG_ExceptionAddError() As String
            Get
                Return ResourceManager.GetString("MSG_ExceptionAddError")
            End Get
        End Property

        Friend ReadOnly Property MSG_FileSecurity_1() As String
            Get
                Return ResourceManager.GetString("MSG_FileSecurity_1")
            End Get
        End Property
    End Module
End Namespace
