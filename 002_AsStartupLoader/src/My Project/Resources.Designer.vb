Namespace My.Resources

    ''' <summary>
    ''' The cursor pictures named by the CursorName setting.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AsStartupLoader.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property As_Aya_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Aya_60"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property As_Mika_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Mika_60"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property As_Riku_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Riku_60"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
