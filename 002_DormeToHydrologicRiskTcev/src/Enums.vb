Namespace Enums

    ''' <summary>
    ''' Modello con cui sono stati ottenuti i parametri correnti dell'oggetto Tcev.
    ''' </summary>
    Public Enum TipoModello
        Nessuna
        Gumbel_momenti
        Gumbel_MV
        Gumbel_diretta
        TCEV_livello_0
        TCEV_livello_1
        TCEV_livello_2
        TCEV_livello_3
        TCEV_diretta
        TCEV_diretta_CurvaCrescita
    End Enum

    ''' <summary>
    ''' Stato di una soluzione numerica; Nessuno è lo stato senza alcun fallimento.
    ''' </summary>
    Public Enum StatoSoluzione
        Nessuno
        Success
        InProgress
        Cancelled
        [Error]
        MaxIterReached
        MissingDataSeries
        UndefinedParameters
        ArgumentOutRange
    End Enum

    Public Enum TipoDistribuzione
        Nessuna
        Gumbel
        TCEV
    End Enum

    Public Enum TipoStima
        Momenti
        MassimaVerosimiglianza
    End Enum

    ''' <summary>
    ''' Calcolo a cui si riferisce una soluzione numerica.
    ''' </summary>
    Public Enum TipoFunzione
        StimaGumbel
        StimaTcevLiv0
        StimaTcevLiv1
        StimaTcevLiv2
        StimaTcevLiv3
        FrattileTcev
        FrattileCurvaCrescita
        Eta
    End Enum

    Public Enum TipoOrdinamento
        Crescente
        Decrescente
    End Enum

    ''' <summary>
    ''' Grandezza di cui si imposta il numero di cifre decimali; ognuna ha la sua impostazione nbDec.
    ''' </summary>
    Public Enum TipoCifreDecimali
        Minimo
        Massimo
        Media
        DevStd
        CoeffVariazione
        Asimmetria
        DatoSerie
        ParametriTcev
        ParametriGumbel
        VariabileCasuale
        TempoRitorno
        FattoreCrescita
    End Enum

End Namespace
