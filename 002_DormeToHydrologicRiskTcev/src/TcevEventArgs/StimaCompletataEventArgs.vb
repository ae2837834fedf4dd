' Hands the results of a completed estimate to event handlers: six Double values (Ls, Ts, L1, T1,
' L2, T2) and the TipoFunzione they belong to. The full constructor fills every field once, and
' the read-only properties only return them, so handlers see a fixed snapshot. The ComClass GUIDs
' make the class usable from COM.
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace TcevEventArgs

    <ComClass(StimaCompletataEventArgs.ClassId, StimaCompletataEventArgs.InterfaceId, StimaCompletataEventArgs.EventsId)>
    Public Class StimaCompletataEventArgs
        Inherits EventArgs

        Public Const ClassId As String = "a2827dc3-2b48-403e-bbb1-a44eaa09a69d"
        Public Const InterfaceId As String = "b5ad6eb3-9147-4130-b7c8-1fcf5787750b"
        Public Const EventsId As String = "52cc003e-945e-4088-af80-0a2d26033cd5"

        ''' <summary>
        ''' Used for argument-free creation such as COM. Every Double stays 0, and Tipo keeps the
        ''' enum's default member.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Tipo comes first in the argument list, while the six Doubles map one-to-one by name.
        ''' Because all six share the Double type, swapping any two at the call site still compiles.
        ''' </summary>
        Public Sub New(tipo As TipoFunzione, ls As Double, ts As Double, _
                       l1 As Double, t1 As Double, l2 As Double, t2 As Double)

            _ls = ls
            _ts = ts
            _l1 = l1
            _t1 = t1
            _l2 = l2
            _t2 = t2
            _tipo = tipo
        End Sub


        Private _ls As Double

        Public ReadOnly Property Ls As Double
            Get
                Return _ls
            End Get
        End Property


        Private _ts As Double

        Public ReadOnly Property Ts As Double
            Get
                Return _ts
            End Get
        End Property


        Private _l1 As Double

        Public ReadOnly Property L1 As Double
            Get
                Return _l1
            End Get
        End Property


        Private _t1 As Double

        Public ReadOnly Property T1 As Double
            Get
                Return _t1
            End Get
        End Property


        Private _l2 As Double

        Public ReadOnly Property L2 As Double
            Get
                Return _l2
            End Get
        End Property


        Private _t2 As Double

        Public ReadOnly Property T2 As Double
            Get
                Return _t2
            End Get
        End Property


        Private _tipo As TipoFunzione

        Public ReadOnly Property Tipo As TipoFunzione
            Get
                Return _tipo
            End Get
        End Property
    End Class
End Namespace
