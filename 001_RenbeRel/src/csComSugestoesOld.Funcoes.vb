' Helpers of the nested SugestaoCompras class for building a purchase suggestion: expanding an
' order item into product rows, filtering items, lists and orders against configured parameters,
' filling a temporary item row, deducting pending purchases, rounding to closed packs and
' composing a pending-purchase message. Nearly every method reads the current record of a
' Sender.oDS table (MXITECFI, MXLISCFI, MXPEDCFI, MXISGCFI, MXSGCCFI), so callers must position
' those tables first. Option Compare Text makes the string comparisons here case-insensitive, so a
' status "CANCE" also equals "Cance".
Option Compare Text

Imports System.Data
Imports System.Windows
Imports System.ComponentModel.TypeConverter
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports maxLib
Imports maxLib.maxComercial
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes.Funcoes
Imports maxUtilitarios.Componentes.Aplicacao
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Componentes

Partial Public Class csComSugestoesOld
    Inherits csPadraoBasico

    Partial Private Class SugestaoCompras

#Region " Filtros da Sugestão "

        ' FILTRO CONFIGURAÇÕES DA SUGESTÃO

#End Region

#Region " Manipulação de Tabelas Temporárias "

        ''' <summary>
        ''' Turns the current MXITECFI record into product, description, packaging and quantity
        ''' rows. A kit is expanded by mxPed.iteQtdKit. An item with a non-empty CFICORITE whose
        ''' product proMaquina accepts becomes one row per matching FCV record. Anything else
        ''' becomes a single copied row.
        ''' </summary>
        Private Function sugItensPED() As DataTable

            Dim aResult As New DataTable("MXITECFI")
            Dim aQtdFCV As New DataTable
            Dim nQtdFCV As Decimal = 0.0

            With Sender

                maxDataBase.dtAddCol(aResult, "CFIPROITE", "C", 9, "")
                maxDataBase.dtAddCol(aResult, "CFIDESITE", "C", 120, "")
                maxDataBase.dtAddCol(aResult, "CFIEMBITE", "C", 5, "")
                maxDataBase.dtAddCol(aResult, "CFIQTDITE", "N", Integer.MinValue, 0)

                If oInvalidCod.Execute("K", .oDS.MXITECFI.mxFieldValue("CFIPROITE")) Then

                    '--------------------------------------------------------------------------------------
                    ' CASO SEJA KIT
                    '--------------------------------------------------------------------------------------
                    .mxPed.iteQtdKit(aResult, .oDS.MXITECFI.mxFieldValue("CFIQTDITE"), .oDS.MXITECFI.mxFieldValue("CFIPROITE"))

                ElseIf Not maxValid.Empty(.oDS.MXITECFI.mxFieldValue("CFICORITE")) AndAlso New maxProdutos.maxMaquinas().proMaquina(.oDS.MXITECFI.mxFieldValue("CFIPROITE")) Then

                    ' Order number and store go into the filter unquoted; the text values have
                    ' single quotes doubled so they stay inside their SQL literals. Only the first
                    ' five characters of the product code are matched against CFIMAQFCV. The last
                    ' argument limits the columns fetched.
                    For Each oRow As DataRow In maxNet.sqlGetRecords(amTabSql("FCV"), String.Format("CFITDOFCV = 'PED' AND " & vbNewLine &
                                                                                                    "CFIDOCFCV = {0} AND " & vbNewLine &
                                                                                                    "CFINLJFCV = {1} AND " & vbNewLine &
                                                                                                    "CFIMAQFCV = '{2}' AND " & vbNewLine &
                                                                                                    "CFICODFCV = '{3}' AND " & vbNewLine &
                                                                                                    "CFIUNIFCV = '{4}'",
                                                                                                    New Object() {.oDS.MXITECFI.mxFieldValue("CFIPEDITE"),
                                                                                                                  .oDS.MXITECFI.mxFieldValue("CFINLJITE"),
                                                                                                                  Replace(Strings.Left(CStr(.oDS.MXITECFI.mxFieldValue("CFIPROITE")), 5), "'", "''"),
                                                                                                                  Replace(Trim(CStr(.oDS.MXITECFI.mxFieldValue("CFICORITE"))), "'", "''"),
                                                                                                                  Replace(Trim(CStr(.oDS.MXITECFI.mxFieldValue("CFIEMBITE"))), "'", "''")}), , "CFIPROFCV,CFIDESFCV,CFIEMBFCV,CFIQTDFCV,CFITIPFCV,CFILITFCV").Rows

                        With oRow

                            ' nQtdFCV is shared across iterations, and each added row takes
                            ' whatever value it holds after fcvValores has processed that FCV row.
                            maxProdutos.maxMaquinas.fcvValores(oRow, Sender.oDS, nQtdFCV)
                            aResult.Rows.Add(New Object() {oRow("CFIPROFCV"), oRow("CFIDESFCV"), oRow("CFIEMBFCV"), nQtdFCV})

                        End With

                    Next

                Else

                    ' ITEM NORMAL
                    aResult.Rows.Add(New Object() {.oDS.MXITECFI.mxFieldValue("CFIPROITE"), .oDS.MXITECFI.mxFieldValue("CFIDESITE"), .oDS.MXITECFI.mxFieldValue("CFIEMBITE"), .oDS.MXITECFI.mxFieldValue("CFIQTDITE")})

                End If

            End With

            Return aResult

        End Function

#End Region

#Region " Filtros de Dados "

        ''' <summary>
        ''' aItem(0) is the product code, and aItem(1) and aItem(2) are handed to AchaPro. The item
        ''' is rejected when it is outside the product parameters, flagged by oInvalidCod with
        ''' "PDV;K;8;9", not found by AchaPro, or refused by sugFiltroLIS. Any exception also counts
        ''' as a rejection.
        ''' </summary>
        Private Function sugFiltroITE(aItem As DataRow) As Boolean

            ' FILTRO PARA ITENS INATIVOS OU INVÁLIDOS
            Try

                With Sender

                    If Not Me.ConfParametro(PROINI, PROFIM, PROSEL, aItem(0)) Then Return False

                    If oInvalidCod.Execute("PDV;K;8;9", aItem(0)) Then
                        Return False
                    Else

                        ' FILTRO PARA ITENS QUE NAO ESTEJAM DENTRO DAS CONFIGURACOES
                        If Not oProduto.AchaPro(aItem(0), aItem(1), aItem(2)) Then Return False

                        ' Reached only after AchaPro succeeded; sugFiltroLIS tests the current
                        ' MXLISCFI record.
                        If Not sugFiltroLIS() Then Return False

                    End If

                End With

            Catch : Return False : End Try

            Return True

        End Function

        Private Function sugFiltroLIS() As Boolean

            Try

                With Sender

                    If oInvalidCod.Execute("IC;IG") Then Return False

                    If Not Me.ConfParametro(GRPINI, GRPFIM, GRPSEL, .oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")) Then

                        ' Groups rejected by the group parameters are recorded in aGrupos without
                        ' duplicates, up to 4096 entries. Past that limit they are still rejected
                        ' but no longer recorded.
                        If aGrupos.Count < 4096 AndAlso Not aGrupos.Contains(.oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")) Then aGrupos.Add(.oDS.MXLISCFI.mxFieldValue("CFIGRPLIS"))

                        Return False

                    ElseIf Not Me.ConfParametro(CFAINI, CFAFIM, CFASEL, .oDS.MXLISCFI.mxFieldValue("CFICFALIS")) Then
                        Return False
                    End If

                End With

            Catch : Return False : End Try

            Return True

        End Function

        ''' <summary>
        ''' Orders whose status is "Cance" or that isOrcamento reports are dropped. On a master
        ''' connection, orders from stores missing from aDefLojas are dropped too. An exception also
        ''' drops the order.
        ''' </summary>
        Private Function sugFiltroPED(aDefLojas As List(Of Short)) As Boolean

            Try

                With Sender

                    If .oDS.MXPEDCFI.mxFieldValue("CFISTAPED") = "Cance" OrElse maxOperacoesComerciais.isOrcamento(.oDS.MXPEDCFI.mxFieldValue("CFISTAPED")) Then Return False
                    If maxSTD.CNX_MASTER AndAlso Not lojaIsSelect(aDefLojas, .oDS.MXPEDCFI.mxFieldValue("CFINLJPED")) Then Return False

                End With

            Catch : Return False : End Try

            Return True

        End Function

#End Region

#Region " Manipulação e Processamento dos Itens Cadastrados "

        ''' <summary>
        ''' Copies the current MXLISCFI record into the temporary row for store nLoja. CFIISGITC is
        ''' filled only when isgProcessado returns False, and it then takes the header code from the
        ''' MXISGCFI line that isgProcessado located.
        ''' </summary>
        Private Sub isgIncluir(oRowTMP As DataRow, nLoja As Short)

            With Sender.oDS.MXLISCFI

                oRowTMP("CFINLJITC") = nLoja
                oRowTMP("CFIPROITC") = .mxFieldValue("CFICODLIS")
                oRowTMP("CFIDESITC") = .mxFieldValue("CFIDESLIS")
                oRowTMP("CFIEMBITC") = .mxFieldValue("CFIEMBLIS")
                oRowTMP("CFIFABITC") = .mxFieldValue("CFIFABLIS")
                oRowTMP("CFITRIITC") = .mxFieldValue("CFITRCLIS")

                oRowTMP("CFIPRCITC") = .mxFieldValue("CFINPRLIS")
                oRowTMP("CFIDSCITC") = .mxFieldValue("CFINDSLIS")
                oRowTMP("CFIDS1ITC") = .mxFieldValue("CFIND1LIS")
                oRowTMP("CFIDS2ITC") = .mxFieldValue("CFIND2LIS")
                oRowTMP("CFIIPIITC") = .mxFieldValue("CFINIPLIS")
                oRowTMP("CFIRICITC") = .mxFieldValue("CFIRICLIS")

                ' When foundStr finds Subs(CFITRILIS, 2, 1) in "16", the rate is forced to 18;
                ' otherwise CFINICLIS is copied.
                oRowTMP("CFIICMITC") = If(foundStr(Subs(.mxFieldValue("CFITRILIS"), 2, 1), "16"), 18, .mxFieldValue("CFINICLIS"))

                oRowTMP("CFIRSTITC") = .mxFieldValue("CFIRSCLIS")
                oRowTMP("CFIMVAITC") = .mxFieldValue("CFIMVCLIS")

                oRowTMP("CFIISTITC") = .mxFieldValue("CFIISTLIS")

                oRowTMP("CFIFCPITC") = .mxFieldValue("CFIFCPLIS")
                oRowTMP("CFIVFCITC") = .mxFieldValue("CFIVFCLIS")
                oRowTMP("CFIVSFITC") = .mxFieldValue("CFIVSFLIS")

                If Not isgProcessado(.mxFieldValue("CFICODLIS")) Then
                    oRowTMP("CFIISGITC") = Sender.oDS.MXISGCFI.mxFieldValue("CFISGCISG")
                End If

            End With

        End Sub

        ''' <summary>
        ''' Returns True unless CFIICOCTR differs from "S" and an MXISGCFI line exists for cPro with
        ''' a blank status. For such a line the header is reused when MXSGCCFI already sits on it,
        ''' or sought otherwise. A header in "Proce" status marks the line "P". False is returned
        ''' only when the status is still blank after that.
        ''' </summary>
        Private Function isgProcessado(cPro As String) As Boolean

            isgProcessado = True

            If maxCFG.CFIICOCTR <> "S" Then
                With Sender.oDS

                    If .MXISGCFI.mxSeek({"CFIPROISG", "CFISTAISG"}, {cPro, " "}) Then

                        If (.MXSGCCFI.mxFieldValue("CFICODSGC") = .MXISGCFI.mxFieldValue("CFISGCISG") AndAlso .MXSGCCFI.mxFieldValue("CFINLJSGC") = .MXISGCFI.mxFieldValue("CFINLJISG")) OrElse .MXSGCCFI.mxSeek({"CFICODSGC", "CFINLJSGC"}, {.MXISGCFI.mxFieldValue("CFISGCISG"), .MXISGCFI.mxFieldValue("CFINLJISG")}) Then

                            ' Processando Informação
                            If .MXSGCCFI.mxFieldValue("CFISTASGC") = "Proce" Then .MXISGCFI.mxLockReplace("ATU_ISG", "CFISTAISG", "P")

                        End If

                        If maxValid.Empty(.MXISGCFI.mxFieldValue("CFISTAISG")) Then Return False

                    End If

                End With

            End If

        End Function

        ''' <summary>
        ''' Store selection is a plain membership test; an empty list rejects every store.
        ''' </summary>
        Private Function lojaIsSelect(aSelect As List(Of Short), nLoja As Short) As Boolean
            Return aSelect.Contains(nLoja)
        End Function

#End Region

#Region " Compra Pendente com Embalagem Fechada "

        ''' <summary>
        ''' Sums position nPos of every array, with each element converted implicitly to Decimal; an
        ''' empty list gives 0. With isgCompraPendente lists, position 3 holds the open quantity, so
        ''' rows holding 4 and 6 total 10.
        ''' </summary>
        Private Function aTotal(aArray As List(Of Object()), nPos As Integer) As Decimal

            aTotal = 0

            For nCont As Integer = 0 To aArray.Count - 1
                aTotal += aArray(nCont)(nPos)
            Next

        End Function

        ''' <summary>
        ''' Only when USA_COMPRA is on and CFIICOCTR is "N" are pending purchases looked up and
        ''' deducted; otherwise nRepos is untouched and False is returned. Open quantity is ordered
        ''' minus received, for non-cancelled purchases with blank item status. For example, nRepos
        ''' 10 against pending 4 and 8 leaves nRepos 0 and returns True. If the query fails, nQtdCom
        ''' stays 0 and only the existing nRepos decides the result.
        ''' </summary>
        Private Function isgCompraPendente(nLoja As Short, ByRef nRepos As Decimal, ByRef nQtdCom As Decimal, ByRef aLista As List(Of Object())) As Boolean

            isgCompraPendente = False
            Dim aCompra As New DataTable
            nQtdCom = 0

            If maxSTD.USA_COMPRA AndAlso maxCFG.CFIICOCTR = "N" Then

                Dim cSql As String = "SELECT " & vbNewLine &
                                      "	CFIQTDITC - CFIQTRITC AS CFIQTDITC," & vbNewLine &
                                      "	CFIPEDITC, " & vbNewLine &
                                      "	CFINLJITC" & vbNewLine &
                                      " FROM " & vbNewLine &
                                      "	{0}" & vbNewLine &
                                      " LEFT OUTER JOIN {1} ON ( CFICODCOM = CFIPEDITC ) AND ( CFINLJCOM = CFINLJITC )" & vbNewLine &
                                      " WHERE CFIPROITC = '{2}'" & vbNewLine &
                                      "   AND ( CFISTACOM <> '{3}' )" & vbNewLine &
                                      "	AND ( TRIM( CFISTAITC ) = '' )" & vbNewLine &
                                      "	AND ( ( CFIQTDITC - CFIQTRITC ) > 0 )"

                cSql = String.Format(cSql, New Object() {amTabSql("ITC"), amTabSql("COM"), Replace(Convert.ToString(Sender.oDS.MXLISCFI.mxFieldValue("CFICODLIS")), "'", "''"), "Cance"})

                ' The store filter is left out only on a master connection with LILY set and an
                ' edCONCOM tag other than "N"; in that case purchases from every store are
                ' deducted.
                If Not maxSTD.CNX_MASTER OrElse (maxSTD.CNX_MASTER AndAlso Not maxCliCS.LILY) OrElse (maxSTD.CNX_MASTER AndAlso maxCliCS.LILY AndAlso Sender.edCONCOM.Tag = "N") Then cSql &= String.Format(" AND ( CFINLJITC = {0} )", nLoja)

                If Sender.mxConn.ExecuteSQL(cSql, aCompra) Then

                    For Each oRow In aCompra.Rows
                        ' aLista may be Nothing when only the total is wanted; each entry is
                        ' product, order, store and open quantity, the layout sugMsgCompras
                        ' expects.
                        If aLista IsNot Nothing Then
                            aLista.Add(New Object() {Sender.oDS.MXLISCFI.mxFieldValue("CFICODLIS"), oRow("CFIPEDITC"), oRow("CFINLJITC"), oRow("CFIQTDITC")})
                        End If

                        nQtdCom += oRow("CFIQTDITC")
                    Next
                End If

                nRepos = nRepos - nQtdCom
                If nRepos < 0 Then nRepos = 0

                Return nRepos = 0

            End If
        End Function

        ''' <summary>
        ''' Applies only when FORVPF is "N"; otherwise nRepos is unchanged and nDefPct stays 0. The
        ''' pack size comes from CFIPCTLIS unless nQtdPct is passed, with Decimal.MinValue marking
        ''' "not passed".
        ''' </summary>
        Private Function sugEmbFechada(FORVPF As String, ByRef nRepos As Decimal, ByRef nDefPct As Decimal, Optional nQtdPct As Decimal = Decimal.MinValue) As Boolean

            nDefPct = 0
            Dim nQtdRep As Decimal

            If FORVPF = "N" Then

                If nQtdPct = Decimal.MinValue Then
                    nDefPct = Sender.oDS.MXLISCFI.mxFieldValue("CFIPCTLIS")
                Else
                    nDefPct = nQtdPct
                End If

                ' A zero pack size skips the modulo, so the remainder stays 0.
                If nDefPct <> 0 Then
                    nQtdRep = nRepos Mod nDefPct
                End If

                ' Above one pack, the need is rounded up to a multiple of the pack size. With pack
                ' 12, a need of 25 has remainder 1, giving 24 + 12 = 36, while 24 stays 24. At or
                ' below one pack, the need becomes exactly one pack, so 5 becomes 12.
                If nRepos > nDefPct Then
                    nRepos = nRepos - nQtdRep
                    If nQtdRep > 0 Then nRepos += nDefPct
                Else
                    nRepos = nDefPct
                End If

            End If

            Return nRepos > 0

        End Function

        ''' <summary>
        ''' Int floors, so 2.3 gives 3, 4.0 stays 4, and -2.3 gives Int(-1.3) = -2.
        ''' </summary>
        Private Function Ceiling(nValor As Decimal) As Decimal

            ' ARREDONDA PARA A NOTAÇÃO SEGUINTE
            If nValor = Int(nValor) Then
                Return nValor
            Else
                Return Int(nValor + 1)
            End If

        End Function

#End Region

#Region " Tela de Exibição das Informações "

        ''' <summary>
        ''' mxRetornoMsg is set only when at least one pending purchase exists; an empty list leaves
        ''' it as it was. Each line shows product, order and store passed through StrZero with
        ''' widths 5 and 3, and the formatted open quantity.
        ''' </summary>
        Private Sub sugMsgCompras(aCompraPendente As List(Of Object()))

            If aCompraPendente.Count > 0 Then

                Dim cRetorno As New Text.StringBuilder
                cRetorno.Append("As seguintes compras já foram realizadas" & vbNewLine)
                cRetorno.Append("e serão abatidas desta sugestão:" & vbNewLine)
                cRetorno.Append(vbNewLine)

                For Each aItem As Object() In aCompraPendente
                    cRetorno.Append(String.Format("{0} - Pedido {1} - Loja {2} - Qtde {3}{4}", aItem(0), StrZero(aItem(1), 5), StrZero(aItem(2), 3), FormatNumber(aItem(3)), vbNewLine))
                Next

                mxRetornoMsg = cRetorno.ToString

            End If

        End Sub

#End Region

    End Class

    Public Enum TipoSugestao
        tsEstoqueMinimo
        tsReposicaoVendas
    End Enum

End Class
