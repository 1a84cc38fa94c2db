Namespace My.Resources

    'Módulo de recursos fuertemente tipado que expone My Project\Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SysConfigurator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'El logotipo que muestran Form1, Form2, Acerca, Ayuda e Intro.
        Friend ReadOnly Property SysConfigurator2MP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SysConfigurator2MP"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
