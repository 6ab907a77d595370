' Transfers of goods between stores: the header MXTRFCFI (a code per store, its kind, date and time) with its items MXITFCFI.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxLib.maxComercial

    Public Class maxTransferencias
        Private ReadOnly oConn As maxConexao
        Public Property MXTRFCFI As maxDataSet
        Public Property MXITFCFI As maxDataSet

        Public Sub New(oConexao As maxConexao)
            oConn = oConexao
        End Sub

        ' The next transfer code of store nLoja: its greatest plus one.
        Public Function trfDefCodigo(nLoja As Short) As Integer
            Using oCmd = oConn.mxComando("SELECT COALESCE(MAX(CFICODTRF), 0) + 1 FROM MXTRFCFI WHERE CFINLJTRF = @p0", nLoja)
                Return CInt(oCmd.ExecuteScalar())
            End Using
        End Function

        ' Starts the header of transfer nCodigo of store nLoja, of kind cTipo ("Solic" asked for, "Envie" sent) at the date and
        ' time given; the caller fills the rest and writes it (mxUnlock).
        Public Sub trfInclui(nCodigo As Integer, nLoja As Short, cTipo As String, dData As Date, cHora As String)
            MXTRFCFI.mxAppend()
            MXTRFCFI.mxReplace("CFICODTRF", nCodigo)
            MXTRFCFI.mxReplace("CFINLJTRF", nLoja)
            MXTRFCFI.mxReplace("CFISTATRF", cTipo)
            MXTRFCFI.mxReplace("CFIDATTRF", dData)
            MXTRFCFI.mxReplace("CFIHORTRF", cHora)
        End Sub
    End Class
End Namespace
