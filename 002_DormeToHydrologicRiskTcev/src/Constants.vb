''' <summary>
''' Messaggi mostrati dalla scheda della serie.
''' </summary>
Friend NotInheritable Class Constants

    Friend Const MsgInfo As String = "Informazione"
    Friend Const MsgErrore As String = "Errore"
    Friend Const MsgSerieSalvata As String = "La serie è stata salvata."
    Friend Const MsgDatoErratoInserito As String = "Il dato inserito non è un numero valido."
    Friend Const MsgVuoiAzzerareSerie As String = "Vuoi azzerare la serie?"
    Friend Const MsgVuoiEliminareDato1 As String = "Vuoi eliminare il dato "
    Friend Const MsgVuoiEliminareDato2 As String = " dalla serie?"

End Class
