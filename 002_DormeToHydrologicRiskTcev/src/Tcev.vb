Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.TcevEventArgs

''' <summary>
''' Stima dei parametri del modello TCEV e della distribuzione di Gumbel
''' associati ad una serie di dati campionari.
''' </summary>
<ComClass(Tcev.ClassId, Tcev.InterfaceId, Tcev.EventsId)> _
Public Class Tcev

    ''' <summary>
    ''' These identifiers are what registered COM clients bind to for the class, its interface
    ''' and its events. Changing any of them breaks clients built against the current values.
    ''' </summary>
    Public Const ClassId As String = "91d576c5-d58b-4827-9bb1-e774cb4cdf4e"
    Public Const InterfaceId As String = "7e63ec2d-e3de-4d59-94f9-00a471ef0e40"
    Public Const EventsId As String = "01bf766a-ce73-4509-adda-891be1220b32"

#Region " Dati "
    ''' <summary>
    ''' Backing fields of the properties with the same names. Double.NaN means "not set". Every
    ''' Parametri…Stimati check relies on that rule. The background workers write these same fields.
    ''' </summary>
    Dim _l1, _t1, _l2, _t2, _ls, _ts, _eta, _alfa, _epsilon As Double
#End Region

    ''' <summary>
    ''' Declared WithEvents so that Serie_SerieCaricata can react when a new series is loaded.
    ''' </summary>
    Private WithEvents _campione As Serie
    ''' <summary>
    ''' All four workers write the same parameter fields. CalcoloInCorso therefore blocks a new
    ''' worker estimate while any of them is busy.
    ''' </summary>
    Private WithEvents bwStimaGumbel As New System.ComponentModel.BackgroundWorker
    Private WithEvents bwStimaTcevLiv2 As New System.ComponentModel.BackgroundWorker
    Private WithEvents bwStimaTcevLiv1 As New System.ComponentModel.BackgroundWorker
    Private WithEvents bwStimaTcevLiv0 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Modello TCEV compatibile utilizzato per la stima dei parametri.
    ''' </summary>
    Private _tipo As TipoModello

    ''' <summary>
    ''' Si verifica al lancio di una stima dei parametri di un modello tcev.
    ''' </summary>
    Public Delegate Sub CalcoloIniziatoEventHandler(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Rappresenta il metodo invocato da un oggetto <see cref="Tcev">Tcev</see> in corrispondenza 
    ''' di un aggiornamento del processo iterativo del calcolo numerico.
    ''' </summary>
    ''' <param name="sender">Si intende l'oggetto <see cref="Tcev">Tcev</see> 
    ''' a cui è legato l'evento.</param>
    ''' <param name="e">Contiene le informazioni relative allo stato corrente del processo iterativo.</param>
    Public Delegate Sub SoluzioneNumericaEventHandler(ByVal sender As Object, ByVal e As SoluzioneNumericaEventArgs)

    ''' <summary>
    ''' Rappresenta il metodo invocato da un oggetto <see cref="Tcev">Tcev</see> in corrispondenza 
    ''' di un avanzamento del calcolo numerico.
    ''' </summary>
    ''' <param name="sender">Si intende l'oggetto <see cref="Tcev">Tcev</see> 
    ''' a cui è legato l'evento.</param>
    ''' <param name="e">Contiene la percentuale di avanzamento del processo iterativo.</param>
    Public Delegate Sub ProgressEventHandler(ByVal sender As Object, ByVal e As ProgressEventArgs)

    ''' <summary>
    ''' Si verifica quando i parametri stimati vengono azzerati.
    ''' </summary>
    Public Delegate Sub StimaAzzerataEventHandler(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Fornisce dati sullo stato della stima.
    ''' </summary>
    Public Delegate Sub StimaFallitaEventHandler(ByVal sender As Object, ByVal e As StimaFallitaEventArgs)

    ''' <summary>
    ''' Fornisce dati sullo stato dei parametri della funzione TCEV stimata.
    ''' </summary>
    Public Delegate Sub StimaCompletataEventHandler(ByVal sender As Object, ByVal e As StimaCompletataEventArgs)

    ''' <summary>
    ''' Fornisce i parametri della funzione di distribuzione Gumbel stimata.
    ''' </summary>
    Public Delegate Sub StimaGumbelCompletataEventHandler(ByVal sender As Object, ByVal e As StimaGumbelCompletataEventArgs)

    Public Event SoluzioneNumerica As SoluzioneNumericaEventHandler
    Public Event Progress As ProgressEventHandler
    Public Event CalcoloIniziato As CalcoloIniziatoEventHandler
    Public Event StimaCompletata As StimaCompletataEventHandler
    Public Event StimaGumbelCompletata As StimaGumbelCompletataEventHandler
    Public Event StimaFallita As StimaFallitaEventHandler
    Public Event StimaAzzerata As StimaAzzerataEventHandler

    Public Sub New()
        MyBase.New()
        ' Reset must run here. Doubles start at 0, not NaN, and without Reset ParametriStimati
        ' would report zeros as estimated parameters.
        Me.Reset()
        Me._campione = New Serie
    End Sub

    Public Property L1() As Double
        Get
            Return Me._l1
        End Get
        Set(ByVal value As Double)
            Me._l1 = value
            ' Each of the setters L1, Ls and Ts reruns CalcoloEta. Eta therefore always tracks
            ' the last assignment. It stays NaN, with a SoluzioneNumerica event, until all
            ' three values are non-NaN.
            Me.CalcoloEta()
        End Set
    End Property

    Public ReadOnly Property T1() As Double
        Get
            Return Me._t1
        End Get
    End Property

    Public ReadOnly Property L2() As Double
        Get
            Return Me._l2
        End Get
    End Property

    Public ReadOnly Property T2() As Double
        Get
            Return Me._t2
        End Get
    End Property

    Public Property Ls() As Double
        Get
            Return Me._ls
        End Get
        Set(ByVal value As Double)
            Me._ls = value
            Me.CalcoloEta()
        End Set
    End Property

    Public Property Ts() As Double
        Get
            Return Me._ts
        End Get
        Set(ByVal value As Double)
            Me._ts = value
            Me.CalcoloEta()
        End Set
    End Property

    Public ReadOnly Property Eta() As Double
        Get
            Return Me._eta
        End Get
    End Property

#Region " Proprieta-Risultati "

    ''' <summary>
    ''' Consente di ottenere il modello TCEV compatibile utilizzato per la stima dei parametri.
    ''' </summary>
    Public ReadOnly Property TipoStimaEseguita() As TipoModello
        Get
            Return Me._tipo
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere la distribuzione compatibile utilizzata per la stima dei parametri.
    ''' </summary>
    Public ReadOnly Property DistribuzioneCorrente() As TipoDistribuzione
        Get
            ' TCEV_diretta_CurvaCrescita maps to Nessuna because SetParametriCurvaCrescita
            ' fills only Ls, Ts, L1 and Eta. T1, L2 and T2 stay NaN, so the full TCEV
            ' functions cannot be evaluated.
            Select Case Me.TipoStimaEseguita
                Case TipoModello.Nessuna, TipoModello.TCEV_diretta_CurvaCrescita
                    Return TipoDistribuzione.Nessuna
                Case TipoModello.Gumbel_diretta, TipoModello.Gumbel_momenti, TipoModello.Gumbel_MV
                    Return TipoDistribuzione.Gumbel
                Case Else
                    Return TipoDistribuzione.TCEV
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere una descrizione dettagliata sul tipo di stima eseguito e sul modello TCEV utilizzato.
    ''' </summary>
    Public ReadOnly Property DescrizioneStimaEseguita() As String
        Get
            Dim stipo As String = "La stima è stata eseguita utilizzando due differenti distribuzioni: una GEV e l'altra deterministica, assieme ad una funzione di probabilità, nella forma di Gumbel, che regola la ponderazione delle due; la determinazione dei parametri di entrambe le leggi è stata eseguita con il metodo della massima verosimiglianza."
            Select Case Me._tipo
                Case TipoModello.Nessuna : Return stipo & StringTable.rb(177)
                Case TipoModello.Gumbel_momenti : Return stipo & "I parametri della funzione di distribuzione di Gumbel sono stati determinati con il metodo dei momenti."
                Case TipoModello.Gumbel_MV : Return stipo & "I parametri della funzione di distribuzione di Gumbel sono stati determinati con il metodo della massima verosimiglianza."
                Case TipoModello.Gumbel_diretta : Return stipo & "La distribuzione di Gumbel viene utilizzata direttamente per rappresentare i dati della serie presa in considerazione."
                Case TipoModello.TCEV_livello_3 : Return stipo & "I parametri della funzione di distribuzione, nella forma di secondo livello TCEV3, sono stati determinati con il metodo della massima verosimiglianza imponendo la media assegnata."
                Case TipoModello.TCEV_livello_2 : Return stipo & "I parametri della funzione di distribuzione, nella forma di secondo livello TCEV2, sono stati determinati con il metodo della massima verosimiglianza."
                Case TipoModello.TCEV_livello_1 : Return stipo & "I parametri della funzione di distribuzione, nella forma di secondo livello TCEV1, sono stati determinati con il metodo della massima verosimiglianza."
                Case TipoModello.TCEV_livello_0 : Return stipo & "I parametri della funzione di distribuzione, nella forma di secondo livello TCEV0, sono stati determinati con il metodo della massima verosimiglianza."
                Case TipoModello.TCEV_diretta : Return stipo & "La distribuzione TCEV viene utilizzata direttamente per rappresentare i dati della serie presa in considerazione"
                Case TipoModello.TCEV_diretta_CurvaCrescita : Return stipo & "I parametri della funzione di distribuzione TCEV sono noti ed è valida la relazione geomorfologica per la fattore di crescita."
                Case Else : Return stipo
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere un valore logico che indica se i parametri della funzione di distribuzione 
    ''' TCEV sono stati stimati.
    ''' </summary>
    Public ReadOnly Property ParametriStimati() As Boolean
        Get
            ' Only the four parameters of the full distribution count here. Ls, Ts and Eta are
            ' not checked.
            If Not Double.IsNaN(Me._l1) AndAlso Not Double.IsNaN(Me._t1) _
                AndAlso Not Double.IsNaN(Me._l2) AndAlso Not Double.IsNaN(Me._t2) Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere un valore logico che indica se i parametri della curva di crescita sono stati stimati.
    ''' </summary>
    Public ReadOnly Property ParametriCurvaCrescitaStimati() As Boolean
        Get
            ' Eta is not checked. CDF_CurvaCrescita can still return NaN when this is True.
            If Not Double.IsNaN(Me._ls) AndAlso Not Double.IsNaN(Me._ts) _
                AndAlso Not Double.IsNaN(Me._l1) Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere il primo parametro della funzione di distribuzione Gumbel.
    ''' </summary>
    Public ReadOnly Property Alfa() As Double
        Get
            Return Me._alfa
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere il secondo parametro della funzione di distribuzione Gumbel.
    ''' </summary>
    Public ReadOnly Property Epsilon() As Double
        Get
            Return Me._epsilon
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere un valore logico che indica se i parametri della funzione 
    ''' di distribuzione Gumbel sono stati stimati.
    ''' </summary>
    Public ReadOnly Property ParametriStimatiGumbel() As Boolean
        Get
            If Not Double.IsNaN(Me._alfa) AndAlso Not Double.IsNaN(Me._epsilon) Then Return True
            Return False
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Consente di ottenere il campione della serie utilizzato per la
    ''' stima dei parametri.
    ''' </summary>
    Public ReadOnly Property Campione() As Serie
        Get
            Return Me._campione
        End Get
    End Property

    ''' <summary>
    ''' Consente di ottenere un valore logico che indica se un calcolo che interessa l'oggetto Tcev 
    ''' è ancora in corso.
    ''' </summary>
    Public ReadOnly Property CalcoloInCorso() As Boolean
        Get
            ' True when any of the four workers is running, whichever estimate started it.
            If Not Me.bwStimaTcevLiv0.IsBusy _
            AndAlso Not Me.bwStimaTcevLiv1.IsBusy _
            AndAlso Not Me.bwStimaTcevLiv2.IsBusy _
            AndAlso Not Me.bwStimaGumbel.IsBusy Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

#Region " Riferimenti alla funzione di distribuzione Gumbel "

    ''' <summary>
    ''' Calcola il valore della funzione di distribuzione Gumbel associata all'oggetto Tcev 
    ''' per l'intensità che viene presa come parametro.
    ''' </summary>
    ''' <returns>Restituisce un Double che rappresenta il valore numerico della funzione di 
    ''' distribuzione cumulata Gumbel.</returns>
    Public Function CDFGumbel(ByVal x As Double) As Double
        If Me.ParametriStimatiGumbel Then
            ' F(x) = exp(-exp(-α(x-ε))). Example: at x = ε the result is exp(-1), about 0.368.
            Return Math.Exp(-Math.Exp(-Me.Alfa * (x - Me.Epsilon)))
        End If
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Calcola il tempo di ritorno associato ad un valore di intensità assegnato.
    ''' </summary>
    Public Function TempoDiRitornoGumbel(ByVal x As Double) As Double
        Dim res As Double = Me.CDFGumbel(x)
        ' T = 1/(1-F). F = 0.99 gives T = 100. F = 1 gives +Infinity, not an exception,
        ' because this is Double arithmetic.
        If Not Double.IsNaN(res) Then Return 1 / (1 - res)
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Calcola l'intensità dato il periodo di ritorno
    ''' </summary>
    ''' <param name="T">valore del periodo di ritorno.</param>
    Public Function FrattileGumbel(ByVal T As Double) As Double
        If Me.ParametriStimatiGumbel And Me.PeriodoRitornoValido(T) Then
            ' Inverse of CDFGumbel. For T = 100, ln(ln(100/99)) is about -4.600, so x = ε +
            ' 4.600/α. PeriodoRitornoValido excludes T = 0. T = 1 would make T-1 zero.
            Return Epsilon - 1 / Alfa * Math.Log(Math.Log(T / (T - 1)))
        End If
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Imposta i parametri della funzione di distribuzione Gumbel insieme al modello TCEV 
    ''' compatibile associato.
    ''' </summary>
    ''' <param name="alfa">Rappresenta il valore numerico del primo parametro della funzione di 
    ''' distribuzione Gumbel</param>
    ''' <param name="epsilon">Rappresenta il valore numerico del secondo parametro della funzione 
    ''' di distribuzione Gumbel.</param>
    Public Sub SetParametriGumbel(ByVal alfa As Double, ByVal epsilon As Double)
        ' The parameters are accepted only when both are defined. Any NaN leaves the current
        ' state untouched, including the TCEV parameters.
        If Double.IsNaN(alfa) = False AndAlso Double.IsNaN(epsilon) = False Then
            Me.Reset()
            Me._alfa = alfa
            Me._epsilon = epsilon
            If Me.ParametriStimatiGumbel = True Then Me._tipo = TipoModello.Gumbel_diretta
        End If
    End Sub
#End Region

#Region " Riferimenti alla funzione di distribuzione TCEV "

    ''' <summary>
    ''' Calcola il valore della funzione di distribuzione TCEV associata all'oggetto Tcev 
    ''' per l'intensità che viene presa come parametro.
    ''' </summary>
    ''' <returns>Restituisce un Double che rappresenta il valore numerico della funzione di 
    ''' distribuzione cumulata TCEV.</returns>
    Public Function CDF(ByVal x As Double) As Double
        If Me.ParametriStimati = True Then
            ' F(x) = exp(-L1·e^(-x/T1) - L2·e^(-x/T2)). At x = 0 it reduces to exp(-(L1+L2)).
            Return Math.Exp(-Me._l1 * Math.Exp(-x / Me._t1) - Me._l2 * Math.Exp(-x / Me._t2))
        End If
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Calcola il tempo di ritorno associato ad un valore di intensità assegnato.
    ''' </summary>
    Public Function TempoDiRitorno(ByVal x As Double) As Double
        Dim res As Double = Me.CDF(x)
        If Not Double.IsNaN(res) Then Return 1 / (1 - res)
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Procedura numerica che calcola l'intensità della funzione TCEV 
    ''' associata ad un assegnato valore del periodo di ritorno.
    ''' </summary>
    ''' <param name="T">Periodo di ritorno ammesso.</param>
    ''' <returns>Valore numerico dell'intensità associata ad un periodo di ritorno assegnato.</returns>
    ''' <remarks>L'evento <see cref="SoluzioneNumerica">SoluzioneNumerica</see>, 
    ''' a cui è associata la procedura, riceve come argomento 
    ''' un oggetto SoluzioneNumericaEventArgs 
    ''' che rappresenta lo stato della procedura di calcolo numerico al momento del rilevamento.
    ''' </remarks>
    Public Function Frattile(ByVal T As Double) As Double
        ' Bisection on CDF(x) = K. Every outcome is reported through SoluzioneNumerica, and
        ' failures also return NaN.
        Dim i As Integer = 0
        If Not Me.ParametriStimati Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileTcev, Double.NaN, 0, False, StatoSoluzione.UndefinedParameters, Double.NaN, My.Resources.Resources.String05))
            Return Double.NaN
        ElseIf Not Me.PeriodoRitornoValido(T) Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileTcev, Double.NaN, 0, False, StatoSoluzione.ArgumentOutRange, Double.NaN, My.Resources.Resources.String09))
            Return Double.NaN
        Else
            Dim val, K, liv As Double
            ' K is the non-exceedance probability of the return period. T = 100 gives K =
            ' 0.99.
            K = (T - 1) / T
            Dim w, t1, t2 As Double
            ' The search bracket is [0, 1e6]. If the quantile lies outside it, no sign change
            ' is ever found. The loop then runs to nbMaxIter and the result is NaN.
            t1 = 0.0 : t2 = 1000000.0
            w = (t1 + t2) / 2
            Do
                i += 1
                w = (t1 + t2) / 2
                ' A sign change between t1 and w keeps the left half, otherwise the right
                ' half. This assumes CDF is monotone over the bracket.
                If ((Me.CDF(t1) - K) * (Me.CDF(w) - K) < 0) Then
                    t2 = w
                Else
                    t1 = w
                End If
                liv = (t1 + t2) / 2
                ' Convergence is measured on the probability error |CDF - K|, not on the width
                ' of the interval.
                val = Math.Abs(Me.CDF(liv) - K)
            Loop While Not (val < AppSettingsAccess.AppSettings.approx) AndAlso i <= AppSettingsAccess.AppSettings.nbMaxIter
            ' i exceeds nbMaxIter only when the loop stopped because the iteration budget was
            ' used up.
            If i > AppSettingsAccess.AppSettings.nbMaxIter Then
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileTcev, Me.CDF(liv) - K, i, False, StatoSoluzione.MaxIterReached, Me.CDF(liv), My.Resources.Resources.String06))
                Return Double.NaN
            End If
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileTcev, Me.CDF(liv) - K, i, True, StatoSoluzione.Success, Me.CDF(liv), My.Resources.Resources.String08))
            Return liv
        End If
    End Function

#End Region

#Region "Calcolo della funzione discriminante Eta"

    ''' <summary>
    ''' Calcola la funzione discriminante della forma TCEV2.
    ''' </summary>
    ''' <param name="ls">Primo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="ts">Secondo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="l1">Primo parametro della distribuzione TCEV2, un valore diverso da Double.NaN.</param>
    ''' <remarks>Una volta eseguito il calcolo l'evento <see cref="Tcev.SoluzioneNumerica">SoluzioneNumerica</see> 
    ''' notifica al client lo stato della soluzione numerica.</remarks>
    Public Sub CalcoloEta(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double)
        ' Ls and Ts are assigned first and L1 last. Each assignment reruns CalcoloEta, so the
        ' first two can raise UndefinedParameters events before the set is complete.
        Me.Ls = ls : Me.Ts = ts : Me.L1 = l1
    End Sub

    ''' <summary>
    ''' Calcola la funzione discriminante della forma TCEV2 utilizzando i parametri correnti della funzione TCEV.
    ''' </summary>
    ''' <remarks>Una volta eseguito il calcolo l'evento <see cref="Tcev.SoluzioneNumerica">SoluzioneNumerica</see> 
    ''' notifica al client lo stato della soluzione numerica.</remarks>
    Public Sub CalcoloEta()
        If Not Double.IsNaN(Me._ls) AndAlso Not Double.IsNaN(Me._ts) _
        AndAlso Not Double.IsNaN(Me._l1) Then
            Dim c As Double = 0
            Dim i As Integer = 1
            ' Series with 21 terms: c = Σ (-1)^i · Ls^i / i! · Γ(i/Ts), where Γ comes from
            ' exp(Integr). fact(21) is about 5.1e19 and fits in Decimal. Past 27 terms fact
            ' overflows Decimal, because 28! is about 3.0e29.
            While i <= 21
                c += (-1) ^ i * Me._ls ^ i / Me.fact(i) * Math.Exp(Integr(i / _ts))
                i += 1
            End While
            ' 0.5772156649015329 is the Euler–Mascheroni constant. Eta = ln(L1) + γ - c.
            Dim res As Double = Math.Log(Me._l1) + 0.5772156649015329 - c
            ' NaN and values above etaMax are both rejected. _eta is then left NaN, so the
            ' growth-curve functions return NaN.
            If Double.IsNaN(res) OrElse res > AppSettingsAccess.AppSettings.etaMax Then
                Me._eta = Double.NaN
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.Eta, Double.NaN, 0, False, StatoSoluzione.Error, Double.NaN, My.Resources.Resources.String01))
            Else
                Me._eta = res
            End If
        Else
            Me._eta = Double.NaN
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.Eta, Double.NaN, 0, False, StatoSoluzione.UndefinedParameters, Double.NaN, My.Resources.Resources.String04))
        End If
    End Sub
#End Region

#Region " Riferimenti alla Funzione CDF curva di crescita "

    ''' <summary>
    ''' Calcola il valore della funzione di distribuzione TCEV2 associata all'oggetto Tcev 
    ''' per il valor medio che viene preso come parametro, specificando contestualmente i parametri della curva di crescita. 
    ''' </summary>
    ''' <param name="ls">Primo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="ts">Secondo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="l1">Primo parametro della distribuzione TCEV2, un valore diverso da Double.NaN.</param>
    ''' <param name="x1">Valore medio associato al valore della funzione CDF della curva di crescita.</param>
    ''' <returns>Restituisce un Double che rappresenta il valore numerico della funzione di 
    ''' distribuzione cumulata TCEV.</returns>
    Public Function CDF_CurvaCrescita(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double, ByVal x1 As Double) As Double
        ' Same ordering as CalcoloEta(ls, ts, l1). The setters leave Eta computed before the
        ' evaluation.
        Me.Ls = ls : Me.Ts = ts : Me.L1 = l1
        Return Me.CDF_CurvaCrescita(x1)
    End Function

    ''' <summary>
    ''' Calcola il valore della funzione di distribuzione TCEV2 associata all'oggetto Tcev 
    ''' per il valor medio che viene preso come parametro utilizzando i parametri della curva 
    ''' di crescita impostati.
    ''' </summary>
    ''' <param name="x1">Valore medio x(1) associato al valore della funzione CDF della curva di crescita.</param>
    ''' <returns>Restituisce un Double che rappresenta il valore numerico della funzione di distribuzione cumulata TCEV.</returns>
    Public Function CDF_CurvaCrescita(ByVal x1 As Double) As Double
        If Double.IsNaN(Me._ls) = False AndAlso Double.IsNaN(Me._ts) = False AndAlso _
        Double.IsNaN(Me._l1) = False Then
            If Not Double.IsNaN(Me._eta) Then
                ' The second term uses L2 = Ls·L1^(1/Ts) rebuilt from the growth-curve
                ' parameters, not _l2.
                Return Math.Exp(-Me._l1 * Math.Exp(-Me._eta * x1) - Me.Ls * (Me.L1 ^ (1 / Me.Ts)) * Math.Exp(-Me._eta * x1 / Me.Ts))
            Else : Return Double.NaN
            End If
        End If
        Return Double.NaN
    End Function

#End Region

#Region " Riferimenti al Fattore di Crescita "
    ''' <summary>
    ''' Calcola il fattore di crescita a seconda del periodo di ritorno assegnato.
    ''' </summary>
    ''' <param name="ls">Primo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="ts">Secondo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="l1">Primo parametro della distribuzione TCEV2, un valore diverso da Double.NaN.</param>
    ''' <param name="T">Valore del Periodo di ritorno</param>
    ''' <returns>Un Double che rappresenta il Fattore di crescita</returns>
    Public Function FattoreCrescita(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double, ByVal T As Double) As Double
        Me.Ls = ls : Me.Ts = ts : Me.L1 = l1
        Return FattoreCrescita(T)
    End Function

    ''' <summary>
    ''' Calcola il fattore di crescita a seconda del periodo di ritorno assegnato, considerando i parametri della curva di crescita, se esistenti.
    ''' </summary>
    ''' <param name="T">Valore del Periodo di ritorno</param>
    ''' <returns>Un Double che rappresenta il Fattore di crescita o un Double.NaN se il calcolo è fallito.</returns>
    Public Function FattoreCrescita(ByVal T As Double) As Double
        If Not Double.IsNaN(Me._ls) AndAlso Not Double.IsNaN(Me._ts) AndAlso _
           Not Double.IsNaN(Me._l1) Then
            Dim i As Integer = 0
            If Me.PeriodoRitornoValido(T) = False Then
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileCurvaCrescita, Double.NaN, 0, False, StatoSoluzione.ArgumentOutRange, Double.NaN, My.Resources.Resources.String09))
                Return Double.NaN
            End If

            Dim K As Double = (T - 1) / T
            Dim w, t1, t2 As Double
            ' Bracket for the growth factor is [0, 100]. A root outside it ends at nbMaxIter
            ' with NaN.
            t1 = 0.0 : t2 = 100.0
            Dim val, liv As Double
            w = (t1 + t2) / 2
            Do
                i += 1
                w = (t1 + t2) / 2
                ' Stops at the first NaN from the growth-curve CDF. Without this check the
                ' sign test would treat NaN as "no sign change" and keep moving t1.
                If Double.IsNaN(Me.CDF_CurvaCrescita(t1)) Or Double.IsNaN(Me.CDF_CurvaCrescita(w)) Then
                    RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileCurvaCrescita, Double.NaN, i, False, StatoSoluzione.Error, Double.NaN, My.Resources.Resources.String01))
                    Return Double.NaN
                End If
                ' Same bisection step as in Frattile, applied to CDF_CurvaCrescita.
                If ((Me.CDF_CurvaCrescita(t1) - K) * (Me.CDF_CurvaCrescita(w) - K) < 0) Then t2 = w Else t1 = w
                liv = (t1 + t2) / 2
                val = Math.Abs(Me.CDF_CurvaCrescita(liv) - K)
            Loop While Not (val < AppSettingsAccess.AppSettings.approx) AndAlso i <= AppSettingsAccess.AppSettings.nbMaxIter
            If i > AppSettingsAccess.AppSettings.nbMaxIter Then
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileCurvaCrescita, Me.CDF_CurvaCrescita(liv) - K, i, False, StatoSoluzione.MaxIterReached, Me.CDF_CurvaCrescita(liv), My.Resources.Resources.String06))
                Return Double.NaN
            End If
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.FrattileCurvaCrescita, Me.CDF_CurvaCrescita(liv) - K, i, True, StatoSoluzione.Success, Me.CDF_CurvaCrescita(liv), My.Resources.Resources.String08))
            Return liv
        End If
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Calcola il tempo di ritorno associato ad un valore di intensità della
    ''' curva di crescita assegnato.
    ''' </summary>
    Public Function TempoDiRitornoKT(ByVal x As Double) As Double
        Dim res As Double = Me.CDF_CurvaCrescita(x)
        If Not Double.IsNaN(res) Then Return 1 / (1 - res)
        Return Double.NaN
    End Function

#End Region

#Region " Impostazione manuale dei parametri della distribuzione TCEV "

    ''' <summary>
    ''' Imposta i parametri della funzione di distribuzione TCEV1, nella forma 
    ''' in funzione dei primi due parametri della forma TCEV1
    ''' </summary>
    ''' <param name="ls">Primo parametro della distribuzione TCEV associata al secondo livello TCEV1.</param>
    ''' <param name="ts">Secondo parametro della distribuzione TCEV associata al secondo livello TCEV1.</param>
    ''' <param name="l1">Primo parametro della distribuzione Gumbel nella forma ridotta.</param>
    ''' <param name="t1">Secondo parametro della distribuzione TCEV nella forma ridotta TCEV1.</param>
    Public Sub SetParametriStar(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double, ByVal t1 As Double)
        If Double.IsNaN(ls) = False AndAlso Double.IsNaN(ts) = False AndAlso Double.IsNaN(l1) = False _
            AndAlso Double.IsNaN(t1) = False Then
            ' Reset comes first because it writes NaN into every field. The assignments below
            ' must follow it.
            Me.Reset()
            ' The fields are written directly, so the setters do not run. Eta stays NaN until
            ' CalcoloEta is called.
            Me._ls = ls
            Me._ts = ts
            Me._l1 = l1
            Me._t1 = t1
            ' T2 = Ts·T1 and L2 = Ls·L1^(1/Ts). Example: Ls = 0.5, Ts = 3, L1 = 8 and T1 = 10
            ' give T2 = 30 and L2 = 0.5·8^(1/3) = 1.
            Me._t2 = Me._ts * Me._t1
            Me._l2 = Me._ls * (Me._l1 ^ (1 / Me._ts))
            If Me.ParametriStimati = True Then
                Me._tipo = TipoModello.TCEV_diretta
            End If
        End If
    End Sub

    ''' <summary>
    ''' Specifica i parametri di una funzione di distribuzione TCEV2 che verrà utilizzata come oggetto di 
    ''' riferimento per le varie funzioni del modello.
    ''' </summary>
    ''' <param name="l1">Primo parametro della distribuzione TCEV2.</param>
    ''' <param name="t1">Secondo parametro della distribuzione TCEV2.</param>
    ''' <param name="l2">Terzo parametro della distribuzione TCEV2.</param>
    ''' <param name="t2">Quarto parametro della distribuzione TCEV2.</param>
    Public Sub SetParametri(ByVal l1 As Double, ByVal t1 As Double, ByVal l2 As Double, ByVal t2 As Double)
        If Double.IsNaN(l1) = False AndAlso Double.IsNaN(t1) = False AndAlso Double.IsNaN(l2) = False _
            AndAlso Double.IsNaN(t2) = False Then
            Me.Reset() ''esegue il reset dei risultati
            Me._l1 = l1 ''prima imposta i parametri della distribuzione TCEV2
            Me._t1 = t1
            Me._l2 = l2
            Me._t2 = t2
            ' Inverse of SetParametriStar. T2 = 30 and T1 = 10 give Ts = 3. L2 = 1 and L1 = 8
            ' then give Ls = 1/8^(1/3) = 0.5.
            Me._ts = Me._t2 / Me._t1 ''poi ricava i parametri della forma ridotta
            Me._ls = Me._l2 / (Me._l1 ^ (1 / Me._ts))
            If Me.ParametriStimati() = True Then
                Me._tipo = TipoModello.TCEV_diretta '' Imposta il modello TCEV associato
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imposta i parametri della funzione di distribuzione Tcev2 associandoli alla relazione geomorfologica.
    ''' Dato il valor medio della curva di crescita ricava i parametri della TCEV imponendo il vincolo tra parametri della 
    ''' distribuzione di frequenze e la curva di crescita.
    ''' </summary>
    ''' <param name="ls">Primo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="ts">Secondo parametro della curva di crescita teorica, un valore diverso da Double.NaN.</param>
    ''' <param name="l1">Primo parametro della distribuzione TCEV2, un valore diverso da Double.NaN.</param>
    Public Sub SetParametriCurvaCrescita(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double)
        If Double.IsNaN(ls) = False AndAlso Double.IsNaN(ts) = False AndAlso Double.IsNaN(l1) = False Then
            Me.Reset()
            ' Only Ls, Ts, L1 and Eta are filled here. ParametriStimati stays False, so CDF
            ' and Frattile return NaN, and only the growth-curve functions produce values.
            Me.CalcoloEta(ls, ts, l1) 'Calcola eta
            Me._tipo = TipoModello.TCEV_diretta_CurvaCrescita
        End If
    End Sub

#End Region

#Region " Reset e Stime "

    ''' <summary>
    ''' Avvia il processo di stima dei parametri della distribuzione Gumbel, associando un modello Gumbel alla
    ''' stima; il parametro indica il tipo di stima eseguita.
    ''' </summary>
    ''' <remarks>Il rilevamento dei valori dei parametri rilevati, 
    ''' o la descrizione degli eventi che hanno causato l'interruzione del processo di 
    ''' calcolo, avviene mediante gli eventi
    ''' <see cref="StimaGumbelCompletata">StimaGumbelCompletata</see> oppure 
    ''' <see cref="StimaFallita">StimaFallita</see>.
    ''' </remarks>
    Public Sub StimaGumbel(ByVal tipo As TipoStima)
        ' Every type, the synchronous moments estimate included, returns silently, without
        ' CalcoloIniziato, while a calculation is running, because Reset below would clear the
        ' fields that the worker writes.
        If Me.CalcoloInCorso = True Then Exit Sub
        ' CalcoloIniziato is raised before the data check. A missing series is therefore
        ' reported as a started calculation followed by StimaFallita.
        RaiseEvent CalcoloIniziato(Me, EventArgs.Empty)
        ''se la serie è presente
        If Me.Campione.DatiPresenti = False Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, Double.NaN, 0, False, StatoSoluzione.MissingDataSeries, Double.NaN, My.Resources.Resources.String07))
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.MissingDataSeries))
            Exit Sub
        End If
        Me.Reset()
        If tipo = TipoStima.Momenti Then
            ' 1.28255 is π/√6. Example: σ = 10 gives α = 0.128255.
            Me._alfa = 1.28255 / Me.Campione.Sqm
            ' 0.45 is γ/1.28255, so ε = μ - γ/α. Example: μ = 50 and σ = 10 give ε = 45.5.
            Me._epsilon = Me.Campione.Media - 0.45 * Me.Campione.Sqm
            Me._tipo = TipoModello.Gumbel_momenti
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, 0.0, 0, True, StatoSoluzione.Success, Me._alfa, My.Resources.Resources.String08))
            RaiseEvent StimaGumbelCompletata(Me, New StimaGumbelCompletataEventArgs(Me.Alfa, Me.Epsilon))
        Else
            ' Both flags must be set before the worker runs. Otherwise ReportProgress and
            ' CancelAsync throw InvalidOperationException.
            Me.bwStimaGumbel.WorkerReportsProgress = True
            Me.bwStimaGumbel.WorkerSupportsCancellation = True
            Me.bwStimaGumbel.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Cancella eventuali calcoli in corso
    ''' </summary>
    Public Sub CancelStimaGumbel()
        If Me.bwStimaGumbel.IsBusy Then
            ' CancelAsync only raises CancellationPending. The loop stops at its next
            ' condition check, and the result still arrives through RunWorkerCompleted.
            If Me.bwStimaGumbel.CancellationPending = False Then _
            Me.bwStimaGumbel.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It must not raise the class events directly; they are relayed
    ''' by ProgressChanged and RunWorkerCompleted.
    ''' </summary>
    Private Sub bwStimaGumbel_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwStimaGumbel.DoWork
        Dim esito As SoluzioneNumericaEventArgs = Nothing
        Dim it As Integer = 0
        ' The mapper is calibrated once, with the change in the first iteration. Later changes
        ' are then mapped to the percentage passed to ReportProgress.
        Dim scala As New LogScaleMapper(AppSettingsAccess.AppSettings.approx)
        ' The moments value of α is the starting point of the fixed-point iteration.
        Dim alfa As Double = 1.28255 / Me.Campione.Sqm
        Dim alfaPrec, num, den As Double
        Do
            it += 1
            alfaPrec = alfa
            num = 0
            den = 0
            For Each xi As Double In Me._campione.Dati
                num += xi * Math.Exp(-alfaPrec * xi)
                den += Math.Exp(-alfaPrec * xi)
            Next
            ' Maximum-likelihood fixed point for α: α = 1/(mean - Σx·e^(-αx) / Σe^(-αx)).
            alfa = 1 / (Me.Campione.Media - num / den)
            If it = 1 Then
                scala.Calibrate(Math.Abs(alfaPrec - alfa))
            End If
            If Me.NotificaAvanzamento(it) Then
                esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, Math.Abs(alfaPrec - alfa), it, False, StatoSoluzione.InProgress, alfa, My.Resources.Resources.String03)
                Me.bwStimaGumbel.ReportProgress(scala(Math.Abs(alfaPrec - alfa)), esito)
            End If
        Loop While Not (Math.Abs(alfaPrec - alfa) < AppSettingsAccess.AppSettings.approx) AndAlso it <= AppSettingsAccess.AppSettings.nbMaxIter AndAlso Not Me.bwStimaGumbel.CancellationPending
        ' _alfa and _epsilon are written on every exit path. After a cancellation or an exhausted
        ' budget, RunWorkerCompleted clears them with ResetGumbel.
        Me._alfa = alfa
        ' ε = (1/α)·ln(n / Σe^(-αx)). den still holds the sums from the last pass of the loop.
        Me._epsilon = 1 / alfa * Math.Log(Me._campione.NumeroDati / den)
        ' Cancellation is checked after the iteration limit. A run that is both out of
        ' iterations and cancelled reports MaxIterReached.
        If it > AppSettingsAccess.AppSettings.nbMaxIter Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, Math.Abs(alfaPrec - alfa), it, False, StatoSoluzione.MaxIterReached, alfa, My.Resources.Resources.String06)
        ElseIf Me.bwStimaGumbel.CancellationPending Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, Math.Abs(alfaPrec - alfa), it, False, StatoSoluzione.Cancelled, alfa, My.Resources.Resources.String02)
        Else
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaGumbel, Math.Abs(alfaPrec - alfa), it, True, StatoSoluzione.Success, alfa, My.Resources.Resources.String08)
            Me._tipo = TipoModello.Gumbel_MV
        End If
        ' DoWork never sets e.Cancel. A cancellation therefore arrives as an ordinary Result
        ' with status Cancelled, and e.Result stays readable.
        e.Result = esito
    End Sub

    ''' <summary>
    ''' Esegue la stima dei parametri della funzione di distribuzione TCEV 
    ''' imponendo la media assegnata.
    ''' </summary>
    ''' <remarks>Il rilevamento dei valori dei parametri rilevati, 
    ''' o la descrizione degli eventi che hanno causato l'interruzione del processo di 
    ''' calcolo, avviene mediante gli eventi
    ''' <see cref="StimaCompletata">StimaCompletata</see> oppure 
    ''' <see cref="StimaFallita">StimaFallita</see>.
    ''' </remarks>
    Public Sub StimaTcevLiv3(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double, ByVal media As Double)
        ' Runs synchronously. Like the worker estimates, it returns silently while one of them
        ' is running, because it resets and writes the same fields.
        If Me.CalcoloInCorso = True Then Exit Sub
        RaiseEvent CalcoloIniziato(Me, EventArgs.Empty)
        If Double.IsNaN(ls) OrElse Double.IsNaN(ts) OrElse Double.IsNaN(l1) OrElse Double.IsNaN(media) Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv3, Double.NaN, 0, False, StatoSoluzione.UndefinedParameters, Double.NaN, My.Resources.Resources.String04))
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.UndefinedParameters))
        Else
            Me.Reset()
            Me._ls = ls
            Me._ts = ts
            Me._l1 = l1
            ' _ls, _ts and _l1 were written directly, bypassing the setters, so Eta has to be
            ' computed explicitly here.
            Me.CalcoloEta()
            If Double.IsNaN(Me.Eta) Then
                ' CalcoloEta has already raised the SoluzioneNumerica error. _ls, _ts and _l1
                ' keep the given values.
                RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.Error))
            Else
                ' T1 is chosen so that the given mean equals Eta·T1. Example: media = 20 and
                ' Eta = 4 give T1 = 5 and T2 = 5·Ts.
                Me._t1 = media / Me.Eta
                Me._t2 = Me._ts * Me._t1
                Me._l2 = Me._ls * (Me._l1 ^ (1 / Me._ts))
                Me._tipo = TipoModello.TCEV_livello_3
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv3, 0.0, 0, True, StatoSoluzione.Success, Me._t1, My.Resources.Resources.String08))
                RaiseEvent StimaCompletata(Me, New StimaCompletataEventArgs(TipoFunzione.StimaTcevLiv3, Me._ls, Me._ts, Me._l1, Me._t1, Me._l2, Me._t2))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Avvia il processo iterativo per la stima dei parametri della funzione di distribuzione TCEV2 
    ''' associata al modello generato sui dati della serie presa in considerazione.
    ''' </summary>
    ''' <remarks>Il rilevamento dei valori dei parametri rilevati, 
    ''' o la descrizione degli eventi che hanno causato l'interruzione del processo di 
    ''' calcolo, avviene mediante gli eventi
    ''' <see cref="StimaCompletata">StimaCompletata</see> oppure 
    ''' <see cref="StimaFallita">StimaFallita</see>.
    ''' </remarks>
    Public Sub StimaTcevLiv2(ByVal ls As Double, ByVal ts As Double, ByVal l1 As Double)
        ' Returns silently, without any event, while another estimate is running.
        If Me.CalcoloInCorso = True Then Exit Sub
        RaiseEvent CalcoloIniziato(Me, EventArgs.Empty)
        If Double.IsNaN(ls) OrElse Double.IsNaN(ts) OrElse Double.IsNaN(l1) Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, Double.NaN, 0, False, StatoSoluzione.UndefinedParameters, Double.NaN, My.Resources.Resources.String04))
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.UndefinedParameters))
        Else
            If Me.Campione.DatiPresenti Then
                Me.Reset()
                Me._ls = ls
                Me._ts = ts
                Me._l1 = l1
                Me.bwStimaTcevLiv2.WorkerReportsProgress = True
                Me.bwStimaTcevLiv2.WorkerSupportsCancellation = True
                Me.bwStimaTcevLiv2.RunWorkerAsync()
            Else
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, Double.NaN, 0, False, StatoSoluzione.MissingDataSeries, Double.NaN, My.Resources.Resources.String07))
                RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.MissingDataSeries))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancella eventuali calcoli in corso
    ''' </summary>
    Public Sub CancelStimaTcevLiv2()
        If Me.bwStimaTcevLiv2.IsBusy Then
            If Me.bwStimaTcevLiv2.CancellationPending = False Then
                Me.bwStimaTcevLiv2.CancelAsync()
            End If
        End If
    End Sub

    Private Sub bwStimaTcevLiv2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwStimaTcevLiv2.DoWork
        Dim esito As SoluzioneNumericaEventArgs = Nothing
        Dim it As Integer = 0
        Dim scala As New LogScaleMapper(AppSettingsAccess.AppSettings.approx)
        Dim alfa As Double = 1.28255 / Me.Campione.Sqm
        ' The starting T1 is the Gumbel scale from moments. σ = 10 gives T1 of about 7.80.
        Dim t1 As Double = 1 / alfa
        Dim l2, t2, e1, e2, den, errore, t1Prec, temp As Double
        Dim s1, s2, s3, s4, s5, s6 As Double
        Do
            it += 1
            ' Ls, Ts and L1 stay fixed throughout. L2 and T2 follow from them and the current
            ' T1.
            l2 = Me._ls * Me._l1 ^ (1 / Me._ts)
            t2 = Me._ts * t1
            s1 = 0
            s2 = 0
            s3 = 0
            s4 = 0
            s5 = 0
            s6 = 0
            For Each xi As Double In Me._campione.Dati
                e1 = Math.Exp(-xi / t1)
                e2 = Math.Exp(-xi / t2)
                den = Me._l1 / t1 * e1 + l2 / t2 * e2
                s1 += xi * e1 / den
                s2 += l2 / (Me._ts ^ 2 * Me._l1) * (xi * e2 / den)
                s3 += e1 / den
                s4 += l2 / (Me._ts * Me._l1) * (e2 / den)
                s5 += xi * e1
                s6 += l2 / (Me._ts * Me._l1) * (xi * e2)
            Next
            t1 = (s1 + s2) / (s3 + s4 + s5 + s6)
            ' _t1 receives the undamped estimate, and ScartoTcevLiv2 measures the error on that
            ' value.
            Me._t1 = t1
            Me._l2 = Me._ls * Me._l1 ^ (1 / Me._ts)
            Me._t2 = Me._ts * Me._t1
            errore = Me.ScartoTcevLiv2()
            If it = 1 Then
                scala.Calibrate(errore)
            End If
            If Me.NotificaAvanzamento(it) Then
                esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, errore, it, False, StatoSoluzione.InProgress, t1, My.Resources.Resources.String03)
                Me.bwStimaTcevLiv2.ReportProgress(scala(errore), esito)
            End If
            ' Damping step. The next t1 is the mean of the previous and the current undamped
            ' estimates. On the first pass t1Prec is still 0, so t1 becomes half the new
            ' estimate.
            temp = t1Prec
            t1Prec = t1
            t1 = temp + (t1 - temp) / 2
        Loop While Not (errore < AppSettingsAccess.AppSettings.approx) AndAlso it <= AppSettingsAccess.AppSettings.nbMaxIter AndAlso Not Me.bwStimaTcevLiv2.CancellationPending
        If it > AppSettingsAccess.AppSettings.nbMaxIter Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, errore, it, False, StatoSoluzione.MaxIterReached, t1, My.Resources.Resources.String06)
        ElseIf Me.bwStimaTcevLiv2.CancellationPending Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, errore, it, False, StatoSoluzione.Cancelled, t1, My.Resources.Resources.String02)
        Else
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv2, errore, it, True, StatoSoluzione.Success, t1, My.Resources.Resources.String08)
            Me._tipo = TipoModello.TCEV_livello_2
        End If
        ' The t1 reported in esito is the damped value, while _t1 keeps the undamped estimate.
        e.Result = esito
    End Sub

    ''' <summary>
    ''' Returns |_t1 - update|, where update is the T1 formula evaluated at the current
    ''' parameters. It is zero at a fixed point.
    ''' </summary>
    Private Function ScartoTcevLiv2() As Double
        Dim e1, e2, den, n1, n2, d1, d2, d3, d4 As Double
        For Each xi As Double In Me._campione.Dati
            e1 = Math.Exp(-xi / Me._t1)
            e2 = Math.Exp(-xi / Me._t2)
            den = Me._l1 / Me._t1 * e1 + Me._l2 / Me._t2 * e2
            n1 += xi * e1 / den
            n2 += Me._l2 / (Me._ts ^ 2 * Me._l1) * (xi * e2 / den)
            d1 += e1 / den
            d2 += Me._l2 / (Me._ts * Me._l1) * (e2 / den)
            d3 += xi * e1
            d4 += Me._l2 / (Me._ts * Me._l1) * (xi * e2)
        Next
        Dim scarto As Double = Me._t1 - (n1 + n2) / (d1 + d2 + d3 + d4)
        Return Math.Abs(scarto)
    End Function

    ''' <summary>
    ''' Avvia la stima dei parametri della funzione di distribuzione TCEV1 
    ''' associata al modello generato sui dati della serie (nella forma ridotta).
    ''' </summary>
    ''' <remarks>Il rilevamento dei valori dei parametri rilevati, 
    ''' o la descrizione degli eventi che hanno causato l'interruzione del processo di 
    ''' calcolo, avviene mediante gli eventi
    ''' <see cref="StimaCompletata">StimaCompletata</see> oppure 
    ''' <see cref="StimaFallita">StimaFallita</see>.
    ''' </remarks>
    Public Sub StimaTcevLiv1(ByVal ls As Double, ByVal ts As Double)
        If Me.CalcoloInCorso = True Then Exit Sub
        RaiseEvent CalcoloIniziato(Me, EventArgs.Empty)
        If Double.IsNaN(ls) OrElse Double.IsNaN(ts) Then
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, Double.NaN, 0, False, StatoSoluzione.UndefinedParameters, Double.NaN, My.Resources.Resources.String04))
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.UndefinedParameters))
        Else
            If Me.Campione.DatiPresenti Then
                Me.Reset()
                Me._ls = ls
                Me._ts = ts
                Me.bwStimaTcevLiv1.WorkerReportsProgress = True
                Me.bwStimaTcevLiv1.WorkerSupportsCancellation = True
                Me.bwStimaTcevLiv1.RunWorkerAsync()
            Else
                RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, Double.NaN, 0, False, StatoSoluzione.MissingDataSeries, Double.NaN, My.Resources.Resources.String07))
                RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.MissingDataSeries))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancella eventuali calcoli in corso.
    ''' </summary>
    Public Sub CancelStimaTcevLiv1()
        If Me.bwStimaTcevLiv1.IsBusy Then
            If Me.bwStimaTcevLiv1.CancellationPending = False Then
                Me.bwStimaTcevLiv1.CancelAsync()
            End If
        End If
    End Sub

    Private Sub bwStimaTcevLiv1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwStimaTcevLiv1.DoWork
        Dim esito As SoluzioneNumericaEventArgs = Nothing
        Dim it As Integer = 0
        Dim scala As New LogScaleMapper(AppSettingsAccess.AppSettings.approx)
        Dim alfa As Double = 1.28255 / Me.Campione.Sqm
        Dim eps As Double = Me.Campione.Media - 0.45 * Me.Campione.Sqm
        Dim t1 As Double = 1 / alfa
        ' Gumbel as a single-component TCEV has L1 = exp(α·ε) and T1 = 1/α. With α = 0.128255
        ' and ε = 45.5, L1 is about 342.
        Dim l1 As Double = Math.Exp(alfa * eps)
        Dim l2, t2, c, den, errore As Double
        Dim a1, a2, a3, a4, a5, a6 As Double
        Dim b1, b2, b3, b4 As Double
        Do
            it += 1
            ' Ls and Ts are fixed. L2, T2 and c are rebuilt from the current L1 and T1 at the
            ' start of each pass.
            l2 = Me._ls * l1 ^ (1 / Me._ts)
            t2 = Me._ts * t1
            c = l2 / (l1 * Me._ts ^ 2)
            b1 = 0
            b2 = 0
            b3 = 0
            b4 = 0
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                a1 += xi * Math.Exp(-xi / t1) / den
                a2 += c * (xi * Math.Exp(-xi / t2)) / den
                a3 += Math.Exp(-xi / t1) / den
                a4 += c * Me._ts * Math.Exp(-xi / t2) / den
                a5 += xi * Math.Exp(-xi / t1)
                a6 += c * Me._ts * xi * Math.Exp(-xi / t2)
            Next
            ' The a sums reach this point from zero. They start at zero on the first pass and
            ' are cleared right after this line for the next one.
            t1 = (a1 + a2) / (a3 + a4 + a5 + a6)
            a1 = 0
            a2 = 0
            a3 = 0
            a4 = 0
            a5 = 0
            a6 = 0
            ' This pass uses the T1 just updated. Moving the L1 update before the T1 update
            ' changes the iteration.
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                b1 += Math.Exp(-xi / t1) / den
                b2 += c * Math.Exp(-xi / t2) / den
                b3 += Math.Exp(-xi / t1)
                b4 += c * Me._ts * Math.Exp(-xi / t2)
            Next
            ' L1 update, using the T1 from this same pass.
            l1 = l1 / t1 * (b1 + b2) / (b3 + b4)
            Me._l1 = l1
            Me._t1 = t1
            Me._t2 = Me._ts * Me._t1
            Me._l2 = Me._ls * Me._l1 ^ (1 / Me._ts)
            errore = Me.ScartoTcevLiv1()
            If it = 1 Then
                scala.Calibrate(errore)
            End If
            If Me.NotificaAvanzamento(it) Then
                esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, errore, it, False, StatoSoluzione.InProgress, t1, My.Resources.Resources.String03)
                Me.bwStimaTcevLiv1.ReportProgress(scala(errore), esito)
            End If
        Loop While Not (errore < AppSettingsAccess.AppSettings.approx) AndAlso it <= AppSettingsAccess.AppSettings.nbMaxIter AndAlso Not Me.bwStimaTcevLiv1.CancellationPending
        If it > AppSettingsAccess.AppSettings.nbMaxIter Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, errore, it, False, StatoSoluzione.MaxIterReached, t1, My.Resources.Resources.String06)
        ElseIf Me.bwStimaTcevLiv1.CancellationPending Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, errore, it, False, StatoSoluzione.Cancelled, t1, My.Resources.Resources.String02)
        Else
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv1, errore, it, True, StatoSoluzione.Success, t1, My.Resources.Resources.String08)
            Me._tipo = TipoModello.TCEV_livello_1
        End If
        e.Result = esito
    End Sub

    ''' <summary>
    ''' Recomputes both update formulas at the current parameters and returns the larger
    ''' absolute difference from _l1 and _t1.
    ''' </summary>
    Private Function ScartoTcevLiv1() As Double
        Dim c As Double = Me._l2 / (Me._l1 * Me._ts ^ 2)
        Dim den, a1, a2, a3, a4, b1, b2, b3, b4, b5, b6 As Double
        For Each xi As Double In Me._campione.Dati
            den = Me._l1 / Me._t1 * Math.Exp(-xi / Me._t1) + Me._l2 / Me._t2 * Math.Exp(-xi / Me._t2)
            a1 += Math.Exp(-xi / Me._t1) / den
            a2 += c * Math.Exp(-xi / Me._t2) / den
            a3 += Math.Exp(-xi / Me._t1)
            a4 += c * Me._ts * Math.Exp(-xi / Me._t2)
            b1 += xi * Math.Exp(-xi / Me._t1) / den
            b2 += c * (xi * Math.Exp(-xi / Me._t2)) / den
            b3 += Math.Exp(-xi / Me._t1) / den
            b4 += c * Me._ts * Math.Exp(-xi / Me._t2) / den
            b5 += xi * Math.Exp(-xi / Me._t1)
            b6 += c * Me._ts * xi * Math.Exp(-xi / Me._t2)
        Next
        Dim scartoL1 As Double = Me._l1 - Me._l1 / Me._t1 * (a1 + a2) / (a3 + a4)
        Dim scartoT1 As Double = Me._t1 - (b1 + b2) / (b3 + b4 + b5 + b6)
        Return Math.Max(Math.Abs(scartoL1), Math.Abs(scartoT1))
    End Function

    ''' <summary>
    ''' Avvia la stima dei parametri della funzione di distribuzione TCEV0  
    ''' associata al modello generato sui dati della serie (nella forma ridotta).
    ''' </summary>
    ''' <remarks>Il rilevamento dei valori dei parametri rilevati, 
    ''' o la descrizione degli eventi che hanno causato l'interruzione del processo di 
    ''' calcolo, avviene mediante gli eventi
    ''' <see cref="StimaCompletata">StimaCompletata</see> oppure 
    ''' <see cref="StimaFallita">StimaFallita</see>.
    ''' </remarks>
    Public Sub StimaTcevLiv0()
        If Me.CalcoloInCorso = True Then Exit Sub
        RaiseEvent CalcoloIniziato(Me, EventArgs.Empty)
        If Me.Campione.DatiPresenti Then
            Me.Reset()
            Me.bwStimaTcevLiv0.WorkerReportsProgress = True
            Me.bwStimaTcevLiv0.WorkerSupportsCancellation = True
            Me.bwStimaTcevLiv0.RunWorkerAsync()
        Else
            RaiseEvent SoluzioneNumerica(Me, New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv0, Double.NaN, 0, False, StatoSoluzione.MissingDataSeries, Double.NaN, My.Resources.Resources.String07))
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(StatoSoluzione.MissingDataSeries))
        End If
    End Sub

    ''' <summary>
    ''' Cancella eventuali calcoli in corso.
    ''' </summary>
    Public Sub CancelStimaTcevLiv0()
        If Me.bwStimaTcevLiv0.IsBusy Then
            If Me.bwStimaTcevLiv0.CancellationPending = False Then
                Me.bwStimaTcevLiv0.CancelAsync()
            End If
        End If
    End Sub

    Private Sub bwStimaTcevLiv0_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwStimaTcevLiv0.DoWork
        Dim esito As SoluzioneNumericaEventArgs = Nothing
        Dim it As Integer = 0
        Dim scala As New LogScaleMapper(AppSettingsAccess.AppSettings.approx)
        Dim alfa As Double = 1.28255 / Me.Campione.Sqm
        Dim eps As Double = Me.Campione.Media - 0.45 * Me.Campione.Sqm
        Dim t1 As Double = 1 / alfa
        Dim l1 As Double = Math.Exp(alfa * eps)
        ' Starting guesses: T2 = 2·T1 and L2 = L1/20.
        Dim t2 As Double = t1 * 2
        Dim l2 As Double = l1 / 20
        Dim den, s1, s2, s3, errore As Double
        Do
            it += 1
            s1 = 0
            s2 = 0
            s3 = 0
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                s1 += xi * Math.Exp(-xi / t1) / den
                s2 += xi * Math.Exp(-xi / t1)
                s3 += Math.Exp(-xi / t1) / den
            Next
            ' The four parameters are updated one at a time: T1, then T2, then L1, then L2.
            ' Each update uses the values already refreshed in this pass.
            t1 = s1 / (s2 + s3)
            s1 = 0
            s2 = 0
            s3 = 0
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                s1 += xi * Math.Exp(-xi / t2) / den
                s2 += xi * Math.Exp(-xi / t2)
                s3 += Math.Exp(-xi / t2) / den
            Next
            t2 = s1 / (s2 + s3)
            s1 = 0
            s2 = 0
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                s1 += Math.Exp(-xi / t1) / den
                s2 += Math.Exp(-xi / t1)
            Next
            l1 = l1 / t1 * s1 / s2
            s1 = 0
            s2 = 0
            For Each xi As Double In Me._campione.Dati
                den = l1 / t1 * Math.Exp(-xi / t1) + l2 / t2 * Math.Exp(-xi / t2)
                s1 += Math.Exp(-xi / t2) / den
                s2 += Math.Exp(-xi / t2)
            Next
            l2 = l2 / t2 * s1 / s2
            Me._t1 = t1
            Me._l1 = l1
            Me._t2 = t2
            Me._l2 = l2
            errore = Me.ScartoTcevLiv0()
            If it = 1 Then
                scala.Calibrate(errore)
            End If
            If Me.NotificaAvanzamento(it) Then
                esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv0, errore, it, False, StatoSoluzione.InProgress, t1, My.Resources.Resources.String03)
                Me.bwStimaTcevLiv0.ReportProgress(scala(errore), esito)
            End If
        Loop While Not (errore < AppSettingsAccess.AppSettings.approx) AndAlso it <= AppSettingsAccess.AppSettings.nbMaxIter AndAlso Not Me.bwStimaTcevLiv0.CancellationPending
        If it > AppSettingsAccess.AppSettings.nbMaxIter Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv0, errore, it, False, StatoSoluzione.MaxIterReached, t1, My.Resources.Resources.String06)
        ElseIf Me.bwStimaTcevLiv0.CancellationPending Then
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv0, errore, it, False, StatoSoluzione.Cancelled, t1, My.Resources.Resources.String02)
        Else
            ' Ts and Ls are derived only on success. After a failure ResetTcev clears
            ' everything anyway.
            Me._ts = Me._t2 / Me._t1
            Me._ls = Me._l2 / Me._l1 ^ (1 / Me._ts)
            esito = New SoluzioneNumericaEventArgs(TipoFunzione.StimaTcevLiv0, errore, it, True, StatoSoluzione.Success, t1, My.Resources.Resources.String08)
            Me._tipo = TipoModello.TCEV_livello_0
        End If
        e.Result = esito
    End Sub

    ''' <summary>
    ''' Largest absolute component of the log-likelihood gradient with respect to L1, L2, T1 and
    ''' T2. It is zero at a stationary point.
    ''' </summary>
    Private Function ScartoTcevLiv0() As Double
        Dim den, a1, a2, b1, b2, c1, c2, d1, d2 As Double
        For Each xi As Double In Me._campione.Dati
            den = Me._l1 / Me._t1 * Math.Exp(-xi / Me._t1) + Me._l2 / Me._t2 * Math.Exp(-xi / Me._t2)
            a1 += Math.Exp(-xi / Me._t1) / den
            a2 += Math.Exp(-xi / Me._t1)
            b1 += Math.Exp(-xi / Me._t2) / den
            b2 += Math.Exp(-xi / Me._t2)
            c1 += xi * Math.Exp(-xi / Me._t1)
            c2 += (1 - xi / Me._t1) * Math.Exp(-xi / Me._t1) / den
            d1 += xi * Math.Exp(-xi / Me._t2)
            d2 += (1 - xi / Me._t2) * Math.Exp(-xi / Me._t2) / den
        Next
        ' ∂/∂L1 of Σ ln f is Σ(e1/T1)/den - Σe1, where e1 = e^(-x/T1).
        Dim dL1 As Double = 1 / Me._t1 * a1 - a2
        Dim dL2 As Double = 1 / Me._t2 * b1 - b2
        Dim dT1 As Double = -Me._l1 / Me._t1 ^ 2 * (c1 + c2)
        Dim dT2 As Double = -Me._l2 / Me._t2 ^ 2 * (d1 + d2)
        Return Math.Max(Math.Max(Math.Abs(dL1), Math.Abs(dL2)), Math.Max(Math.Abs(dT1), Math.Abs(dT2)))
    End Function

    ''' <summary>
    ''' BackgroundWorker raises this on the context of the thread that called RunWorkerAsync.
    ''' UserState is the esito built in DoWork.
    ''' </summary>
    Private Sub bwStima_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwStimaGumbel.ProgressChanged, bwStimaTcevLiv2.ProgressChanged, bwStimaTcevLiv1.ProgressChanged, bwStimaTcevLiv0.ProgressChanged
        RaiseEvent SoluzioneNumerica(Me, CType(e.UserState, SoluzioneNumericaEventArgs))
        RaiseEvent Progress(Me, New ProgressEventArgs(e.ProgressPercentage))
    End Sub

    Private Sub bwStima_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwStimaGumbel.RunWorkerCompleted, bwStimaTcevLiv2.RunWorkerCompleted, bwStimaTcevLiv1.RunWorkerCompleted, bwStimaTcevLiv0.RunWorkerCompleted
        ' tf is needed only when e.Error is set. Otherwise the Result carries its own
        ' TipoFunzione.
        Dim tf As TipoFunzione
        If sender Is Me.bwStimaTcevLiv0 Then
            tf = TipoFunzione.StimaTcevLiv0
        ElseIf sender Is Me.bwStimaTcevLiv1 Then
            tf = TipoFunzione.StimaTcevLiv1
        ElseIf sender Is Me.bwStimaTcevLiv2 Then
            tf = TipoFunzione.StimaTcevLiv2
        ElseIf sender Is Me.bwStimaGumbel Then
            tf = TipoFunzione.StimaGumbel
        End If
        Dim esito As SoluzioneNumericaEventArgs
        ' e.Result must not be read when Error is set, because
        ' RunWorkerCompletedEventArgs.Result then throws.
        If e.Error IsNot Nothing Then
            esito = New SoluzioneNumericaEventArgs(tf, Double.NaN, -1, False, StatoSoluzione.Error, Double.NaN, My.Resources.Resources.String01 & StringTable.rb(496) & e.Error.Message)
        Else
            esito = CType(e.Result, SoluzioneNumericaEventArgs)
        End If
        RaiseEvent SoluzioneNumerica(Me, esito)
        ' Both the status and the flag must confirm success before the completion events fire.
        If esito.StatoRicerca = StatoSoluzione.Success AndAlso esito.SoluzioneRaggiunta Then
            If esito.TipoFunzione = TipoFunzione.StimaGumbel Then
                RaiseEvent StimaGumbelCompletata(Me, New StimaGumbelCompletataEventArgs(Me._alfa, Me._epsilon))
            Else
                RaiseEvent StimaCompletata(Me, New StimaCompletataEventArgs(esito.TipoFunzione, Me._ls, Me._ts, Me._l1, Me._t1, Me._l2, Me._t2))
            End If
        Else
            ' Only the family of the failed estimate is cleared. Either reset also sets _tipo
            ' to Nessuna.
            If esito.TipoFunzione = TipoFunzione.StimaGumbel Then
                Me.ResetGumbel()
            Else
                Me.ResetTcev()
            End If
            RaiseEvent StimaFallita(Me, New StimaFallitaEventArgs(esito.StatoRicerca))
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Elimina i dati precedentemente memorizzati all'interno dell'oggetto Tcev.
    ''' </summary>
    Public Sub Reset()
        ' ResetTcev and ResetGumbel each raise StimaAzzerata, so a full Reset raises it twice.
        Me.ResetTcev()
        Me.ResetGumbel()
    End Sub

#Region " funzioni private di reset "

    Private Sub ResetTcev()
        Me._tipo = TipoModello.Nessuna
        Me._l1 = Double.NaN : Me._t1 = Double.NaN : Me._l2 = Double.NaN
        Me._t2 = Double.NaN : Me._ts = Double.NaN : Me._ls = Double.NaN
        Me._eta = Double.NaN
        RaiseEvent StimaAzzerata(Me, EventArgs.Empty)
    End Sub

    Private Sub ResetGumbel()
        Me._tipo = TipoModello.Nessuna
        Me._alfa = Double.NaN : Me._epsilon = Double.NaN
        RaiseEvent StimaAzzerata(Me, EventArgs.Empty)
    End Sub

#End Region

    Friend Shared Function FormatZeroPadding(ByVal count As Integer) As String
        ' count = 3 appends "000" to the prefix.
        Return StringTable.rb(499) & New String("0"c, count)
    End Function

    Friend Shared Function StatusDescription(ByVal code As StatoSoluzione) As String
        Dim str As String = "Stato: "
        Select Case code
            Case StatoSoluzione.ArgumentOutRange
                Return str & "Argomento fuori dal range ammissibile"
            Case StatoSoluzione.Cancelled
                Return str & StringTable.rb(565)
            Case StatoSoluzione.Error
                Return str & StringTable.rb(595)
            Case StatoSoluzione.InProgress
                Return str & StringTable.rb(623)
            Case StatoSoluzione.MaxIterReached
                Return str & StringTable.rb(643)
            Case StatoSoluzione.MissingDataSeries
                Return str & "Serie dati non presente"
            Case StatoSoluzione.Success
                Return str & StringTable.rb(716)
            Case StatoSoluzione.UndefinedParameters
                Return str & StringTable.rb(748)
            Case Else
                Return str
        End Select
    End Function

#Region " Eventi della classe Serie "
    Private Sub Serie_SerieCaricata(ByVal sender As Object, ByVal e As System.EventArgs) Handles _campione.SerieCaricata
        If Me.ParametriStimati OrElse Me.ParametriStimatiGumbel Then
            ' Shows a modal dialog. Answering No keeps the current estimates even though they
            ' no longer match the loaded series.
            If System.Windows.Forms.MessageBox.Show("L'oggetto Tcev non risulta ancora aggiornato con il campione, è necessario eseguire una nuova stima. " & vbCrLf & "Sei sicuro di voler continuare?", "TCEV", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                Me.Reset()
            End If
        End If
    End Sub
#End Region

#Region " Metodi e funzioni di statistica "

    ''' <summary>
    ''' Restituisce il fattoriale del numero specificato
    ''' </summary>
    Private Function fact(ByVal n As Integer) As Decimal
        ' Recursive, returning 1 for n ≤ 0. The Decimal result overflows past n = 27.
        If n > 0 Then Return n * fact(n - 1) Else Return 1
    End Function

    ''' <summary>
    ''' Calcolo del logaritmo della funzione Gamma (approssimazione di Lanczos),
    ''' evitando l'overflow indotto dal calcolo diretto del fattoriale.
    ''' </summary>
    Private Function Integr(ByVal x As Double) As Double
        ' Lanczos coefficients for ln Γ. They form a single set and must not be changed
        ' individually.
        Dim y(8) As Double
        y(0) = 0.999999999999518
        y(1) = 676.520368121884
        y(2) = -1259.1392167222899
        y(3) = 771.32342877576676
        y(4) = -176.61502914983904
        y(5) = 12.507343240090643
        y(6) = -0.13857103312965323
        y(7) = 9.93493711393075E-06
        y(8) = 1.6594701874084645E-07
        Dim ls As Double
        ls = 0
        Dim d As Double
        d = Math.Log(Math.Sqrt(2 * Math.PI))
        Dim z As Double
        z = x + 7
        Dim i As Integer = 8
        While i >= 1
            ls = ls + y(i) / z
            z -= 1
            i -= 1
        End While
        ls = ls + y(0)
        ' ln Γ(x) = ln(series) + ln√(2π) - (x+6.5) + (x-0.5)·ln(x+6.5). It needs x > 0 for the
        ' series to stay positive.
        Return Math.Log(ls) + d - (x + 6.5) + (x - 0.5) * Math.Log(x + 6.5)
    End Function

    ''' <summary>
    ''' Indica se il periodo di ritorno [T] è ammissibile.
    ''' </summary>
    ''' <param name="tr">periodo di ritorno [T]</param>
    ''' <returns>True se ammissibile, altrimenti False.</returns>
    Private Function PeriodoRitornoValido(ByVal tr As Double) As Boolean
        ' T = 0 is excluded explicitly because K = (T-1)/T divides by T. The other bounds come
        ' from the settings.
        If tr < AppSettingsAccess.AppSettings.Tmin OrElse tr > AppSettingsAccess.AppSettings.Tmax OrElse tr = 0 Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Indica se all'iterazione specificata va notificato l'avanzamento del calcolo.
    ''' </summary>
    Private Function NotificaAvanzamento(ByVal it As Integer) As Boolean
        ' Reports every 5th iteration up to 100, every 50th up to 1000, every 500th up to
        ' 10000 and every 5000th up to 100000. That gives 20 reports in the first 100
        ' iterations and 18 in the next 900. Nothing is reported above 100000, which is also
        ' the highest limit SetMaxIterazioni accepts.
        If it <= 100 AndAlso it Mod 5 = 0 Then Return True
        If it <= 1000 AndAlso it Mod 50 = 0 Then Return True
        If it <= 10000 AndAlso it Mod 500 = 0 Then Return True
        If it <= 100000 AndAlso it Mod 5000 = 0 Then Return True
        Return False
    End Function

#End Region

    Public Sub SetApprossimazione(ByVal value As Double)
        ' Values outside [1e-10, 0.01] are ignored without notice. An accepted value is saved
        ' to the shared settings, so it affects every instance. A running loop reads approx at
        ' each iteration and picks up the change at once.
        If value <= 0.01 Then
            If value >= 0.0000000001 Then
                AppSettingsAccess.AppSettings.approx = value
                AppSettingsAccess.AppSettings.Save()
            End If
        End If
    End Sub

    Public Sub SetMaxIterazioni(ByVal value As Integer)
        ' Values outside [1000, 100000] are ignored without notice. An accepted value is saved
        ' to the shared settings and is read by running loops at each iteration.
        If value <= 100000 Then
            If value >= 1000 Then
                AppSettingsAccess.AppSettings.nbMaxIter = value
                AppSettingsAccess.AppSettings.Save()
            End If
        End If
    End Sub
End Class
