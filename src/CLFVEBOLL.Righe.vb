' Column-change, duplication and pre-save handlers for a delivery-note document with excise and
' EAD data, covering the header table TESTA and the line tables CORPO and CORPOIMP. Overridden
' handlers call the base version first and add work only when it accepted the change. Header
' handlers fill EAD data from the customer and validate state codes against TABSTAT. Line handlers
' copy article data and recompute quantities, check articles against the TPBF configuration row,
' and keep a semicolon-delimited tank list. They share PDB_RigaImpostazioneTPBF,
' dsImpostazioneTPBF and bInImportRigheOrd, which select the TPBF row and suspend quantity
' recalculation while order lines are imported.
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL

    ''' <summary>
    ''' Runs after the base destination check and fills EAD data only while xx_hhnumeroarc is empty,
    ''' so an EAD number already on the document keeps its data. The customer row from ANAGRA (read
    ''' by et_conto) picks up to two DESTDIV rows, which are scoped to that customer and handed to
    ''' RiportaDatiEAD.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_TESTA_et_coddest(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim dttClifor As New DataTable
        Dim dttDestDiv As New DataTable
        Dim dttDestLuo As New DataTable

        ' A base rejection skips all EAD work and is returned unchanged.
        Dim bRitorno As Boolean = MyBase.BeforeColUpdate_TESTA_et_coddest(sender, e)

        Try
            ' A destination of 0 is a clearing, so no EAD data is looked up for it.
            If bRitorno AndAlso NTSCInt(e.ProposedValue) <> 0 Then

                If NTSCStr(e.Row("xx_hhnumeroarc")) = "" AndAlso oCldDocu.ValCodiceDb(NTSCInt(e.Row("et_conto")).ToString, strDittaCorrente, "ANAGRA", "N", vbNullString, dttClifor) Then
                    If dttClifor.Rows.Count > 0 Then
                        ' With no an_hhdestinead, dttDestDiv stays empty and RiportaDatiEAD still
                        ' receives it.
                        If NTSCInt(dttClifor.Rows(0)("an_hhdestinead")) > 0 Then
                            oCldDocu.ValCodiceDb(NTSCStr(dttClifor.Rows(0)("an_hhdestinead")), strDittaCorrente, "DESTDIV", "N", "", dttDestDiv, NTSCStr(e.Row("et_conto")), , "")
                        End If
                        ' Without a customer-level EAD place, the chosen destination itself is
                        ' looked up as the place.
                        If NTSCInt(dttClifor.Rows(0)("an_hhluogodestead")) > 0 Then
                            oCldDocu.ValCodiceDb(NTSCStr(dttClifor.Rows(0)("an_hhluogodestead")), strDittaCorrente, "DESTDIV", "N", "", dttDestLuo, NTSCStr(e.Row("et_conto")), , "")
                        Else
                            ' The outer test lets negative codes through, but only a positive
                            ' proposed destination is looked up here; for example -1 leaves
                            ' dttDestLuo empty.
                            If NTSCInt(e.ProposedValue) > 0 Then
                                oCldDocu.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "DESTDIV", "N", "", dttDestLuo, NTSCStr(e.Row("et_conto")), , "")
                            End If
                        End If

                        ' Any of the two DESTDIV tables may be empty at this point.
                        RiportaDatiEAD(e.Row, dttClifor, dttDestDiv, dttDestLuo)
                    End If
                End If
            End If

        Catch ex As Exception
            ' An exception turns into a rejected change after being reported.
            bRitorno = False
            GestErr(ex, Me, "")
        End Try

        Return bRitorno

    End Function

    ''' <summary>
    ''' Validates the excise-calculation state code against TABSTAT and keeps xx_hhdesstatoaccisa in
    ''' step. As a Sub it cannot return a rejection, so a bad code is undone by putting the stored
    ''' value back into ProposedValue.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_TESTA_xx_hhstatoaccisa(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim bFind As Boolean = False
        Dim strDescrizione As String = ""

        Try
            ' A blank code is accepted and clears the description without a lookup.
            If e.ProposedValue.ToString.Trim = "" Then
                e.Row("xx_hhdesstatoaccisa") = ""
                Exit Sub
            Else

                ' The code is upper-cased both for the lookup and for what gets stored, so "it"
                ' becomes "IT".
                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
                    e.ProposedValue = e.ProposedValue.ToString.ToUpper
                End If

                If NTSCStr(e.ProposedValue) <> "" Then
                    If oCldBoll.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "TABSTAT", "S", strDescrizione) Then
                        bFind = True
                    End If
                End If

                If Not bFind Then
                    ' Restoring the stored code leaves the column unchanged and the old
                    ' description in place.
                    e.ProposedValue = e.Row("xx_hhstatoaccisa").ToString
                    Dim oEvent As New NTSEventArgs("", "Codice stato estero per calcolo accisa inesistente")
                    ThrowRemoteEvent(oEvent)
                    Exit Sub
                End If

                e.Row("xx_hhdesstatoaccisa") = strDescrizione

            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Same rule as the excise state: blank clears xx_hhdesdeststato, otherwise the upper-cased
    ''' code must exist in TABSTAT or the stored value is restored with a message.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_TESTA_xx_hhdeststato(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim bFind As Boolean = False
        Dim strDescrizione As String = ""

        Try
            If e.ProposedValue.ToString.Trim = "" Then
                e.Row("xx_hhdesdeststato") = ""
                Exit Sub
            Else

                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
                    e.ProposedValue = e.ProposedValue.ToString.ToUpper
                End If

                If NTSCStr(e.ProposedValue) <> "" Then
                    If oCldBoll.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "TABSTAT", "S", strDescrizione) Then
                        bFind = True
                    End If
                End If

                If Not bFind Then
                    e.ProposedValue = e.Row("xx_hhdeststato").ToString
                    Dim oEvent As New NTSEventArgs("", "Codice stato estero destinatario EAD inesistente")
                    ThrowRemoteEvent(oEvent)
                    Exit Sub
                End If

                e.Row("xx_hhdesdeststato") = strDescrizione

            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for the place-of-destination state, writing its description into
    ''' xx_hhdesluogodeststato.
    ''' </summary>
    Public Overridable Sub BeforeColUpdate_TESTA_xx_hhluogodeststato(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim bFind As Boolean = False
        Dim strDescrizione As String = ""

        Try
            If e.ProposedValue.ToString.Trim = "" Then
                e.Row("xx_hhdesluogodeststato") = ""
                Exit Sub
            Else

                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then
                    e.ProposedValue = e.ProposedValue.ToString.ToUpper
                End If

                If NTSCStr(e.ProposedValue) <> "" Then
                    If oCldBoll.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "TABSTAT", "S", strDescrizione) Then
                        bFind = True
                    End If
                End If

                If Not bFind Then
                    e.ProposedValue = e.Row("xx_hhluogodeststato").ToString
                    Dim oEvent As New NTSEventArgs("", "Codice stato estero luogo destinazione EAD inesistente")
                    ThrowRemoteEvent(oEvent)
                    Exit Sub
                End If

                e.Row("xx_hhdesluogodeststato") = strDescrizione

            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' After the base accepts a new article, a CORPO line takes its causale from the TPBF row and
    ''' its capacity, alcohol, mass and tank values from ARTICO. A CORPOIMP line gets only the
    ''' alcohol and tank values.
    ''' </summary>
    Public Overrides Function AfterColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean

        bRet = MyBase.AfterColUpdate_CORPO_ec_codart(sender, e)
        If bRet Then

            Try

                If e.Row.Table.TableName = "CORPO" Then
                    Dim dtsTmp As DataSet

                    ' The TPBF row is 1-based and the line's own ec_hhrifrigatpbf wins over the
                    ' class-level one. For example, class row 2 with line value 0 reads index 1,
                    ' while a line value of 3 reads index 2.
                    If PDB_RigaImpostazioneTPBF > 0 OrElse NTSCInt(e.Row("ec_hhrifrigatpbf")) > 0 Then
                        Dim nRigaImp As Integer = PDB_RigaImpostazioneTPBF
                        If NTSCInt(e.Row("ec_hhrifrigatpbf")) > 0 Then
                            nRigaImp = NTSCInt(e.Row("ec_hhrifrigatpbf"))
                        End If
                        ' The row count check keeps nRigaImp - 1 inside the table; nRigaImp is at
                        ' least 1 here because whichever value set it is positive.
                        If dsImpostazioneTPBF IsNot Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") AndAlso dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= nRigaImp Then
                            ' Only a positive tbf_codcaum sets the causale, stamps the row
                            ' reference and calculation mode on the line, and raises AGGTOTTPBF
                            ' carrying tbf_calcolo.
                            If NTSCInt(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaImp - 1)("tbf_codcaum")) > 0 Then
                                e.Row("ec_causale") = NTSCInt(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaImp - 1)("tbf_codcaum"))
                                e.Row("ec_hhrifrigatpbf") = nRigaImp
                                e.Row("xx_hhcalcolotpbf") = NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaImp - 1)("tbf_calcolo"))
                                Dim oEvent As New NTSEventArgs("AGGTOTTPBF", NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaImp - 1)("tbf_calcolo")))
                                ThrowRemoteEvent(oEvent)
                            End If
                        End If
                    End If

                    dtsTmp = New DataSet


                    ' ProposedValue holds the new article code; a successful read is taken to
                    ' return at least one row, which is read as Rows(0).
                    If oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", dtsTmp, False, "ar_codart=" & CStrSQL(e.ProposedValue)) Then
                        e.Row("ec_hhcapacita") = PDB_CalcolaCapacitaLitri(dtsTmp.Tables(0).Rows(0))
                        e.Row("ec_hhalcolpot") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalcpot")
                        e.Row("ec_hhalcoleff") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalc")
                        e.Row("ec_hhalcoltot") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalctot")
                        e.Row("ec_hhmassavol") = dtsTmp.Tables(0).Rows(0)("ar_hhmassavolumica")
                        ' The tank is copied only when a tank column is configured, the article's
                        ' physical state is "1" and that column exists in the ARTICO result.
                        If Not String.IsNullOrWhiteSpace(PDB_CampoVascaArticolo) Then
                            If NTSCStr(dtsTmp.Tables(0).Rows(0)("ar_hhcodstatofisico")) = "1" Then
                                If dtsTmp.Tables(0).Columns.Contains(PDB_CampoVascaArticolo) Then
                                    e.Row("ec_hhvasca") = NTSCInt(dtsTmp.Tables(0).Rows(0)(PDB_CampoVascaArticolo))
                                End If
                            End If
                        End If
                    End If

                End If

                If e.Row.Table.TableName = "CORPOIMP" Then
                    Dim dtsTmp As New DataSet

                    If oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", dtsTmp, False, "ar_codart=" & CStrSQL(e.ProposedValue)) Then
                        e.Row("ec_hhalcolpot") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalcpot")
                        e.Row("ec_hhalcoleff") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalc")
                        e.Row("ec_hhalcoltot") = dtsTmp.Tables(0).Rows(0)("ar_hhgradalctot")
                        If Not String.IsNullOrWhiteSpace(PDB_CampoVascaArticolo) Then
                            If NTSCStr(dtsTmp.Tables(0).Rows(0)("ar_hhcodstatofisico")) = "1" Then
                                If dtsTmp.Tables(0).Columns.Contains(PDB_CampoVascaArticolo) Then
                                    e.Row("ec_hhvasca") = NTSCInt(dtsTmp.Tables(0).Rows(0)(PDB_CampoVascaArticolo))
                                End If
                            End If
                        End If
                    End If
                End If

            Catch ex As Exception
                GestErr(ex, Me)
                ' Errors in the added steps reject the update even though the base accepted it.
                bRet = False
            End Try

        End If

        Return bRet
    End Function

    ''' <summary>
    ''' Recomputes ec_quant from the container and the new package count when quantity control is on
    ''' and order lines are not being imported; a container of 0 leaves the quantity alone.
    ''' </summary>
    Public Overrides Function AfterColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRitorno As Boolean = MyBase.AfterColUpdate_CORPO_ec_colli(sender, e)

        If bRitorno Then
            Try
                If PDB_AttivaCtrlQta AndAlso Not bInImportRigheOrd Then
                    If NTSCShort(e.Row("ec_codhhcn")) > 0 Then
                        e.Row("ec_quant") = PDB_CalcolaQuant(NTSCShort(e.Row("ec_codhhcn")), NTSCDec(e.ProposedValue))
                    End If
                End If
            Catch ex As Exception
                GestErr(ex, Me)
                bRitorno = False
            End Try

        End If

        Return bRitorno

    End Function

    ''' <summary>
    ''' For CORPO lines the new article must match the TPBF row's allowed categories and physical
    ''' state. On failure the old code is restored, a message is raised and False is returned.
    ''' </summary>
    Public Overrides Function BeforeColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRitorno As Boolean = MyBase.BeforeColUpdate_CORPO_ec_codart(sender, e)

        If bRitorno Then
            Try
                If e.Row.Table.TableName = "CORPO" Then
                    Dim strResult As String = ""
                    ' An article with a blank category skips both the category and the
                    ' physical-state check.
                    PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcodcategoria", "ar_codart = " & CStrSQL(e.ProposedValue), strResult)
                    If strResult.Trim > "" Then
                        ' The configuration string is "categories|physical state"; for example
                        ' "A,B|1" admits categories A or B with state "1". Split always yields at
                        ' least one element, so index 0 exists.
                        Dim strCategorieAmmesse() As String = PDB_CategorieAmmesse(NTSCInt(e.Row("ec_hhrifrigatpbf"))).Split("|"c)
                        ' An empty category part means any category is allowed.
                        If strCategorieAmmesse(0) > "" Then
                            Dim arrCategorie() As String = strCategorieAmmesse(0).Split(","c)
                            Dim bCatFind As Boolean = False
                            For i As Integer = 0 To arrCategorie.Length - 1
                                ' The match is exact and case-sensitive with no trimming, so a
                                ' list written "A, B" does not match "B".
                                If arrCategorie(i) = strResult Then
                                    bCatFind = True
                                End If
                            Next
                            If Not bCatFind Then
                                Dim oEvent As New NTSEventArgs("", "Codice articolo non appartenente alla categoria richiesta.")
                                ThrowRemoteEvent(oEvent)
                                e.ProposedValue = e.Row("ec_codart")
                                bRitorno = False
                            End If
                        End If

                        ' The physical-state check runs only after the category passed and when
                        ' the split gives exactly two parts with a non-empty second one.
                        If bRitorno AndAlso (strCategorieAmmesse.Length = 2 AndAlso strCategorieAmmesse(1) > "") Then
                            Dim strStatoFisico As String = ""
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcodstatofisico", "ar_codart = " & CStrSQL(e.ProposedValue), strStatoFisico)
                            If strStatoFisico <> strCategorieAmmesse(1) Then
                                Dim oEvent As New NTSEventArgs("", "Codice articolo con stato fisico non ammesso.")
                                ThrowRemoteEvent(oEvent)
                                e.ProposedValue = e.Row("ec_codart")
                                bRitorno = False
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                bRitorno = False
                GestErr(ex, Me)
            End Try
        End If

        Return bRitorno

    End Function

    ''' <summary>
    ''' Validates the container code against TABHHCN and writes its description into ec_hhdescont.
    ''' An unknown code is reverted with a message, yet the method still returns True, so the revert
    ''' alone blocks the change.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_CORPO_ec_codhhcn(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True

        ' Starting from the stored description keeps it when a lookup is rejected. Code "0" skips the
        ' lookup and clears the description.
        Dim strDescrizione As String = NTSCStr(e.Row("ec_hhdescont"))
        Try
            If e.ProposedValue.ToString <> "0" Then
                If Not oCldBoll.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHCN", "N", strDescrizione) Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    Dim oEvent As New NTSEventArgs("", oApp.Tr(Me, 12498118274568814, "Codice contenitore inesistente."))
                    ThrowRemoteEvent(oEvent)
                Else

                    If PDB_AttivaCtrlQta AndAlso Not bInImportRigheOrd Then
                        ' The container is still only proposed here, so ProposedValue is paired
                        ' with the stored ec_colli. As in the ec_colli handler, imported order
                        ' quantities are kept.
                        e.Row("ec_quant") = PDB_CalcolaQuant(NTSCShort(e.ProposedValue), NTSCDec(e.Row("ec_colli")))
                    End If

                End If
            Else
                strDescrizione = ""
            End If
            ' Reached on every path without an exception, including the revert, so the description
            ' is always rewritten.
            e.Row("ec_hhdescont") = strDescrizione
            bRet = True

        Catch ex As Exception
            ' Only an exception yields False.
            GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Validates a tank code against TABHHVA and appends a valid one to ec_hhelencovasi when
    ''' missing. For example, from an empty list tank 5 gives ";5;", then 7 gives ";5;7;", and 5
    ''' again changes nothing.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_CORPO_ec_hhvasca(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True
        Dim strDescrizione As String = ""

        Try
            ' Tank "0" is accepted without lookup and leaves the list untouched.
            If e.ProposedValue.ToString <> "0" Then
                If Not oCldBoll.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHVA", "N", strDescrizione) Then
                    ' An unknown tank is reverted with a message, but True is still returned.
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    Dim oEvent As New NTSEventArgs("", oApp.Tr(Me, 12498118274569914, "Codice vasca inesistente."))
                    ThrowRemoteEvent(oEvent)
                Else
                    Dim strVasche As String = NTSCStr(e.Row("ec_hhelencovasi")).Trim
                    ' Searching for the code wrapped in separators keeps 5 from matching inside
                    ' ";15;".
                    If strVasche.IndexOf(";" & e.ProposedValue.ToString & ";") = -1 Then
                        ' Seeding an empty list with ";" makes the result start and end with the
                        ' separator that the list validator requires.
                        If strVasche = "" Then strVasche = ";"
                        strVasche &= e.ProposedValue.ToString & ";"
                        e.Row("ec_hhelencovasi") = strVasche
                    End If
                End If
            End If
            bRet = True

        Catch ex As Exception
            bRet = False
            GestErr(ex, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Accepts a blank tank list or one that starts and ends with ";". Any other value is reverted
    ''' with a message while True is returned. The codes inside the list are not checked against
    ''' TABHHVA here.
    ''' </summary>
    Public Overridable Function BeforeColUpdate_CORPO_ec_hhelencovasi(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True
        Dim strDescrizione As String = ""

        Try
            If e.ProposedValue.ToString.Trim <> "" Then
                If Not e.ProposedValue.ToString.StartsWith(";") Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    Dim oEvent As New NTSEventArgs("", oApp.Tr(Me, 12498118274569911, "L'elenco delle vasche deve iniziare con un punto e virgola"))
                    ThrowRemoteEvent(oEvent)
                ElseIf Not e.ProposedValue.ToString.EndsWith(";") Then
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    Dim oEvent As New NTSEventArgs("", oApp.Tr(Me, 12498118274569912, "L'elenco delle vasche deve terminare con un punto e virgola"))
                    ThrowRemoteEvent(oEvent)
                End If
            End If

            bRet = True

        Catch ex As Exception
            bRet = False
            GestErr(ex, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Once the tank list is emptied, the single tank ec_hhvasca is reset to 0 so it cannot point
    ''' to a tank no longer listed.
    ''' </summary>
    Public Overridable Function AfterColUpdate_CORPO_ec_hhelencovasi(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        Dim bRet As Boolean = True

        Try

            ' A non-blank list leaves ec_hhvasca as it is, even if that tank was removed from the
            ' list.
            If NTSCStr(e.Row("ec_hhelencovasi")).Trim = "" Then
                e.Row("ec_hhvasca") = 0
            End If

        Catch ex As Exception
            bRet = False
            GestErr(ex, Me)
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' After the base duplicates the document, the copy is reset for telematic purposes. Every
    ''' line's ec_hhfltelematico becomes "N", the EAD number is cleared and et_hhdaa is set to a
    ''' single space.
    ''' </summary>
    Public Overrides Function DuplicaDoc(ByVal strNewTipork As String, ByVal nNewAnno As Integer, ByVal strNewSerie As String, ByVal lNewNumord As Integer, ByVal lNewConto As Integer, ByVal nNewTipobf As Integer, ByVal strNewModello As String) As Boolean
        Dim bRet As Boolean = MyBase.DuplicaDoc(strNewTipork, nNewAnno, strNewSerie, lNewNumord, lNewConto, nNewTipobf, strNewModello)

        If bRet Then
            Try
                For lRow As Integer = 0 To dttEC.Rows.Count - 1
                    With dttEC.Rows(lRow)
                        .Item("ec_hhfltelematico") = "N"
                    End With
                Next
                ' With xx_hhnumeroarc empty, a later destination change on the copy fills EAD data
                ' again through BeforeColUpdate_TESTA_et_coddest.
                dttET.Rows(0)("xx_hhnumeroarc") = ""
                dttET.Rows(0)("et_hhdaa") = " "
            Catch ex As Exception
                bRet = False
                GestErr(ex, Me)
            End Try
        End If

        Return bRet

    End Function

    ''' <summary>
    ''' Per-line check before saving, run only after the base check passes and only for CORPO. Lines
    ''' are checked only when a class-level TPBF row is set; a line reference alone does not trigger
    ''' the tank requirement.
    ''' </summary>
    Public Overrides Function CorpoTestPreSalva(ByRef dttCorpo As DataTable, ByVal nRow As Integer) As Boolean
        Dim bRet As Boolean = MyBase.CorpoTestPreSalva(dttCorpo, nRow)

        If bRet Then
            Try

                If dttCorpo.TableName = "CORPO" Then
                    ' The line's own ec_hhrifrigatpbf, when set, takes precedence over the
                    ' class-level TPBF row. With tbf_vasca = "S", a CORPO line cannot be saved
                    ' while its tank list is blank.
                    If PDB_RigaImpostazioneTPBF > 0 Then
                        Dim nRigaImp As Integer = PDB_RigaImpostazioneTPBF
                        If NTSCInt(dttCorpo.Rows(nRow)("ec_hhrifrigatpbf")) > 0 Then nRigaImp = NTSCInt(dttCorpo.Rows(nRow)("ec_hhrifrigatpbf"))
                        ' The same count guard as in the article handler keeps the 1-based row
                        ' index in range.
                        If dsImpostazioneTPBF IsNot Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") AndAlso dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= nRigaImp Then
                            ' Only the exact value "S" in tbf_vasca makes the tank list mandatory.
                            If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaImp - 1)("tbf_vasca")) = "S" AndAlso NTSCStr(dttCorpo.Rows(nRow)("ec_hhelencovasi")).Trim = "" Then
                                Dim oEvent As New NTSEventArgs("", oApp.Tr(Me, 12498118274569913, "Il registro telematico richiede l'indicazione della vasca."))
                                ThrowRemoteEvent(oEvent)
                                ' A second event asks the grid to focus the line's tank column
                                ' after the message.
                                oEvent = New NTSEventArgs("SETFOCUS", "grrighe.ec_hhvasca")
                                ThrowRemoteEvent(oEvent)
                                bRet = False
                            End If
                        End If
                    End If
                End If

            Catch ex As Exception
                bRet = False
                GestErr(ex, Me)
            End Try
        End If

        Return bRet
    End Function


End Class
