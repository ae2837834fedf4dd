' Tells event handlers why an estimate failed. The StatoSoluzione value given to the constructor
' is kept unchanged in Motivo, and DescrizioneMotivo turns it into text through
' Tcev.StatusDescription. COM sees the class through the ComClass GUIDs.
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace TcevEventArgs

    <ComClass(StimaFallitaEventArgs.ClassId, StimaFallitaEventArgs.InterfaceId, StimaFallitaEventArgs.EventsId)>
    Public Class StimaFallitaEventArgs
        Inherits EventArgs

        Public Const ClassId As String = "2766ba6c-1f9c-460a-8095-0897872de55b"
        Public Const InterfaceId As String = "9c8fb271-2e82-4deb-8f3e-53007aa8a7e2"
        Public Const EventsId As String = "61640412-ce77-43c4-b492-0cfdcb40eae0"

        Public Sub New()

        End Sub

        Public Sub New(motivo As StatoSoluzione)
            _motivo = motivo
        End Sub

        Private _motivo As StatoSoluzione

        Public ReadOnly Property Motivo As StatoSoluzione
            Get
                Return _motivo
            End Get
        End Property


        ''' <summary>
        ''' Not stored: Tcev.StatusDescription is called again with the saved value on every read.
        ''' </summary>
        Public ReadOnly Property DescrizioneMotivo As String
            Get
                Return Tcev.StatusDescription(_motivo)
            End Get
        End Property
    End Class
End Namespace
