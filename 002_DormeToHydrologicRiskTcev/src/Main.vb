''' <summary>
''' Collega i controlli al file della guida che accompagna la libreria.
''' </summary>
Friend Module Main

    ''' <summary>
    ''' Points the provider at the help page that is copied beside the assembly.
    ''' </summary>
    Friend Sub SetHelpNamespace(ByVal provider As HelpProvider)
        provider.HelpNamespace = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Main).Assembly.Location), "DormeToHydrologicRiskTcev.htm")
    End Sub

End Module
