Namespace My.Resources

    '''<summary>
    '''  The strongly typed strings of My Project\Resources.resx.
    '''</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ArcGis_Pro_Connect.UI.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property NewVersionAvailableString() As String
            Get
                Return ResourceManager.GetString("NewVersionAvailableString")
            End Get
        End Property

        Friend ReadOnly Property ProgressBarFormTitle() As String
            Get
                Return ResourceManager.GetString("ProgressBarFormTitle")
            End Get
        End Property
    End Module
End Namespace
