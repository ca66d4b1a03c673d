Namespace My.Resources

    '''<summary>
    '''  Strings of the program (addresses of help and support, common message parts).
    '''</summary>
    Friend Class ResBMS

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TorbeVia.Desktop.ResBMS", GetType(ResBMS).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property AddrForum() As String
            Get
                Return ResourceManager.GetString("AddrForum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AddrHelp() As String
            Get
                Return ResourceManager.GetString("AddrHelp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AddrSupport() As String
            Get
                Return ResourceManager.GetString("AddrSupport", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AddrYeuCau() As String
            Get
                Return ResourceManager.GetString("AddrYeuCau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Errors() As String
            Get
                Return ResourceManager.GetString("Errors", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Info() As String
            Get
                Return ResourceManager.GetString("Info", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
