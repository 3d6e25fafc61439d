Namespace My.Resources

    '''<summary>
    '''  Stark typisierte Ressourcen aus Resources.resx.
    '''</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("de.elrorex.install.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Programmname() As String
            Get
                Return ResourceManager.GetString("Programmname")
            End Get
        End Property

        Friend ReadOnly Property ParentURL() As String
            Get
                Return ResourceManager.GetString("ParentURL")
            End Get
        End Property

        Friend ReadOnly Property PublicKey() As String
            Get
                Return ResourceManager.GetString("PublicKey")
            End Get
        End Property
    End Module
End Namespace
