' Bundles the outcome of one numeric search for event handlers: the TipoFunzione value, an
' approximation, an iteration count, a reached flag, a StatoSoluzione status, a value and a
' message. The constructor sets everything once, and the read-only properties only return it, so
' an instance does not change after it is raised. DescrizioneStatoRicerca is the one member that
' calls out, to Tcev.StatusDescription. The ComClass GUIDs expose the class to COM.
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace TcevEventArgs

    <ComClass(SoluzioneNumericaEventArgs.ClassId, SoluzioneNumericaEventArgs.InterfaceId, SoluzioneNumericaEventArgs.EventsId)>
    Public Class SoluzioneNumericaEventArgs
        Inherits EventArgs

        Public Const ClassId As String = "d9de4d87-0a35-45d0-83d9-934751ea987e"
        Public Const InterfaceId As String = "688fc694-09b3-45fc-b143-9fa644192546"
        Public Const EventsId As String = "e740202c-fcad-48de-b1b8-9cb2c32f96dc"


        ''' <summary>
        ''' Leaves the numbers at 0, SoluzioneRaggiunta False, both enums at their default member
        ''' and Messaggio Nothing.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Stores its arguments unchecked, and motivoFall ends up in StatoRicerca. Nothing ties
        ''' solRaggiunta to that status, so a caller can pair a reached flag with any status value.
        ''' </summary>
        Public Sub New(funzione As TipoFunzione, appr As Double, iter As Integer, _
                       solRaggiunta As Boolean, motivoFall As StatoSoluzione, _
                       val As Double, messaggio As String)

            _funzione = funzione
            _approssimazione = appr
            _iterazioni = iter
            _soluzioneRaggiunta = solRaggiunta
            _statoRicerca = motivoFall
            _valore = val
            _messaggio = messaggio
        End Sub

        Private _funzione As TipoFunzione

        Public ReadOnly Property TipoFunzione As TipoFunzione
            Get
                Return _funzione
            End Get
        End Property


        Private _approssimazione As Double

        Public ReadOnly Property Approssimazione As Double
            Get
                Return _approssimazione
            End Get
        End Property


        Private _iterazioni As Integer

        Public ReadOnly Property Iterazioni As Integer
            Get
                Return _iterazioni
            End Get
        End Property


        Private _soluzioneRaggiunta As Boolean

        Public ReadOnly Property SoluzioneRaggiunta As Boolean
            Get
                Return _soluzioneRaggiunta
            End Get
        End Property


        Private _statoRicerca As StatoSoluzione

        Public ReadOnly Property StatoRicerca As StatoSoluzione
            Get
                Return _statoRicerca
            End Get
        End Property

        ''' <summary>
        ''' Not stored: Tcev.StatusDescription is called again with the saved status on every read.
        ''' </summary>
        Public ReadOnly Property DescrizioneStatoRicerca As String
            Get
                Return Tcev.StatusDescription(_statoRicerca)
            End Get
        End Property

        Private _valore As Double

        Public ReadOnly Property Valore As Double
            Get
                Return _valore
            End Get
        End Property


        Private _messaggio As String

        Public ReadOnly Property Messaggio As String
            Get
                Return _messaggio
            End Get
        End Property
    End Class
End Namespace
