Namespace My

    ''' <summary>
    ''' Impostazioni dell'utente: tolleranza e iterazioni del calcolo numerico, limiti del periodo
    ''' di ritorno e di Eta, cifre decimali di ogni grandezza mostrata.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property Instance() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0.000001")> _
        Public Property approx() As Double
            Get
                Return CType(Me("approx"), Double)
            End Get
            Set(ByVal value As Double)
                Me("approx") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property nbMaxIter() As Integer
            Get
                Return CType(Me("nbMaxIter"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbMaxIter") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.01")> _
        Public ReadOnly Property Tmin() As Double
            Get
                Return CType(Me("Tmin"), Double)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public ReadOnly Property Tmax() As Double
            Get
                Return CType(Me("Tmax"), Double)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public ReadOnly Property etaMax() As Double
            Get
                Return CType(Me("etaMax"), Double)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property nbDecDato() As Integer
            Get
                Return CType(Me("nbDecDato"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecDato") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property nbDecMin() As Integer
            Get
                Return CType(Me("nbDecMin"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecMin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property nbDecMax() As Integer
            Get
                Return CType(Me("nbDecMax"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecMax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property nbDecMedia() As Integer
            Get
                Return CType(Me("nbDecMedia"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecMedia") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property nbDecDevStd() As Integer
            Get
                Return CType(Me("nbDecDevStd"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecDevStd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property nbDecCoeffVariazione() As Integer
            Get
                Return CType(Me("nbDecCoeffVariazione"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecCoeffVariazione") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property nbDecAsimmetria() As Integer
            Get
                Return CType(Me("nbDecAsimmetria"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecAsimmetria") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property nbDecParTcev() As Integer
            Get
                Return CType(Me("nbDecParTcev"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecParTcev") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property nbDecParGumbel() As Integer
            Get
                Return CType(Me("nbDecParGumbel"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecParGumbel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property nbDecX() As Integer
            Get
                Return CType(Me("nbDecX"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property nbDecT() As Integer
            Get
                Return CType(Me("nbDecT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property nbDecKT() As Integer
            Get
                Return CType(Me("nbDecKT"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("nbDecKT") = value
            End Set
        End Property
    End Class
End Namespace
