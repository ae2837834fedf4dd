' Passes two Double values, Alfa and Epsilon, to handlers of the event it is raised with. Both are
' set only by the constructor and exposed read-only, and the ComClass GUIDs make the class
' reachable from COM.
Namespace TcevEventArgs

    <ComClass(StimaGumbelCompletataEventArgs.ClassId, StimaGumbelCompletataEventArgs.InterfaceId, StimaGumbelCompletataEventArgs.EventsId)>
    Public Class StimaGumbelCompletataEventArgs
        Inherits EventArgs

        Public Const ClassId As String = "62349a25-ba3d-4644-a330-f1bd1caacd3f"
        Public Const InterfaceId As String = "bd226335-4289-4249-a2a5-3e08b5ca7268"
        Public Const EventsId As String = "10b1a38b-a1c7-4e3d-901f-0177fd865542"

        ''' <summary>
        ''' Leaves both Alfa and Epsilon at 0 for clients, such as COM, that create the object
        ''' without arguments.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(alfa As Double, epsilon As Double)
            _alfa = alfa
            _epsilon = epsilon
        End Sub

        Private _alfa As Double

        Public ReadOnly Property Alfa As Double
            Get
                Return _alfa
            End Get
        End Property

        Private _epsilon As Double

        Public ReadOnly Property Epsilon As Double
            Get
                Return _epsilon
            End Get
        End Property

    End Class
End Namespace
