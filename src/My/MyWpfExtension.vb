Namespace My

    ''' <summary>
    ''' My.Application is the running WPF Application, whose Info App.xaml.vb gives.
    ''' </summary>
    <HideModuleName>
    Friend Module MyWpfExtension

        Friend ReadOnly Property Application As Global.Timer.Application
            Get
                Return CType(Global.System.Windows.Application.Current, Global.Timer.Application)
            End Get
        End Property

    End Module

End Namespace
