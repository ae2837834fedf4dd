' Carries one integer from an event raiser to its handlers, readable only through Percentuale. The
' ComClass attribute and its three GUID constants expose the class to COM clients.
Namespace TcevEventArgs

    <ComClass(ProgressEventArgs.ClassId, ProgressEventArgs.InterfaceId, ProgressEventArgs.EventsId)>
    Public Class ProgressEventArgs
        Inherits EventArgs

        Public Const ClassId As String = "6c46cffb-4524-4a91-9f46-a9dfdd4d4361"
        Public Const InterfaceId As String = "167237ef-c689-4b8b-a669-98b524ec758f"
        Public Const EventsId As String = "7ed4f7ad-e686-4785-a3c0-ca8e5dcccde5"

        ''' <summary>
        ''' Leaves Percentuale at 0, since the field is never assigned. COM creation needs this
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(perc As Integer)
            _percentuale = perc
        End Sub

        Private _percentuale As Integer

        Public ReadOnly Property Percentuale As Integer
            Get
                Return _percentuale
            End Get
        End Property
    End Class
End Namespace
