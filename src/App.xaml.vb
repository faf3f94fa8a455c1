''' <summary>
''' Exposes the executing assembly's metadata, such as its title and version, as an AssemblyInfo
''' through the Info property.
''' </summary>
Class Application

    <DebuggerHidden()>
    Friend ReadOnly Property Info As Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        Get
            Return New Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Global.System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property

End Class
