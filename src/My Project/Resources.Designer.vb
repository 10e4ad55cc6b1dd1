Namespace My.Resources

    'Visual Basic が My Project\Resources.resx から読み出す、厳密に型指定されたリソース クラスです。
    <Global.System.Diagnostics.DebuggerNonUserCode(), _
     Global.System.Runtime.CompilerServices.CompilerGenerated(), _
     Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Scratch.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property help() As String
            Get
                Return ResourceManager.GetString("help")
            End Get
        End Property
    End Module
End Namespace
