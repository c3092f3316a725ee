' Supports a document-editing dialog by raising remote events on column changes, managing a
' promotions dataset, validating codes and adding movement rows to the detail table. A promotions
' dataset for MOVHHPROMO is loaded through the CLHVEBOLL data layer and kept in dsPromoShared, so
' PromoApri must succeed before PromoRipristina or PromoSalva are called. Changes to that table
' pass through PromoBeforeColUpdate and then PromoAfterColUpdate. These two share
' strPromoPrevCelValue so that an unchanged value skips the after step, and each looks up an
' optional per-column method by name through reflection. Calls that go to the data layer read the
' account and other header values from the first row of dttET, so that table must already hold a
' row. Rows added to dttEC are saved one at a time through RecordSalva and removed again if the
' save fails.
Imports SytaVan.CLN__STD

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL

    ''' <summary>
    ''' The numbered AfterColUpdate_TESTAC_tm_hhresovuoto handlers from 42 to 60 are identical. Each
    ''' ignores the column and value in e and raises an AGGCTVUOTI remote event with an empty
    ''' argument. It returns True unless raising the event throws.
    ''' </summary>
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto42(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto42 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto42 = True
        Catch EX As Exception
            ' Any failure while raising the event is handed to GestErr, and the handler then
            ' reports False instead of propagating the exception.
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same behaviour as the 42 handler; only the method name differs.
    ''' </summary>
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto43(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto43 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto43 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto44(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto44 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto44 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto45(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto45 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto45 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto46(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto46 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto46 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same body as the other numbered handlers; a change to the shared behaviour has to be
    ''' repeated in every copy.
    ''' </summary>
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto47(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto47 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto47 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto48(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto48 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto48 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto49(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto49 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto49 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto50(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto50 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto50 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto51(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto51 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto51 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same behaviour as the other numbered handlers.
    ''' </summary>
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto52(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto52 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto52 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto53(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto53 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto53 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto54(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto54 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto54 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto55(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto55 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto55 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto56(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto56 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto56 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto57(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto57 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto57 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto58(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto58 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto58 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto59(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto59 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto59 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Last of the numbered handlers, with the same body as the rest.
    ''' </summary>
    Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto60(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
        AfterColUpdate_TESTAC_tm_hhresovuoto60 = True
        Try
            Dim et As New NTSEventArgs("AGGCTVUOTI", "")
            ThrowRemoteEvent(et)
            AfterColUpdate_TESTAC_tm_hhresovuoto60 = True
        Catch EX As Exception
            GestErr(EX, Me, "")
            Return False
        End Try
    End Function

    ' Restituisce i dati della tabella MOVHHPROMO relativo al cliente corrente
    '---------------------------------------------------------------------------------------
    ''' <summary>
    ''' The ByRef dataset is filled by the data layer and becomes dsPromoShared, which PromoSalva
    ''' and PromoRipristina work on afterwards.
    ''' </summary>
    Public Overridable Function PromoApri(ByRef dsPromo As DataSet) As Boolean
        Dim bRet As Boolean

        Try
            ' The data layer fills dsPromo using the current company and the et_conto account from
            ' the first header row. An empty dttET makes Rows(0) throw, which ends in GestErr and
            ' a False result.
            bRet = CType(oCldBoll, CLHVEBOLL).PromoApri(strDittaCorrente, CLN__STD.NTSCInt(dttET.Rows(0)("et_conto")), dsPromo)
            If bRet Then
                ' Default values read from the database are applied to the MOVHHPROMO table, so
                ' rows created later start with those defaults rather than empty columns.
                oCldBoll.SetTableDefaultValueFromDB("MOVHHPROMO", dsPromo)

                ' memorizza il ds fra quelli propri della classe
                dsPromoShared = dsPromo

                ' installa i famosi eventi di modifica delle cella
                AddHandler dsPromoShared.Tables("MOVHHPROMO").ColumnChanging, AddressOf PromoBeforeColUpdate
                ' Both handlers are attached only after dsPromoShared points at the new dataset,
                ' so the per-column logic runs on the promotions table kept by this class.
                AddHandler dsPromoShared.Tables("MOVHHPROMO").ColumnChanged, AddressOf PromoAfterColUpdate

                ' Accepting here makes the loaded rows the baseline, so a later RejectChanges in
                ' PromoRipristina reverts to the values read from the database. Any edits made
                ' before this point are not kept as changes.
                dsPromoShared.AcceptChanges()
            End If
        Catch Ex As System.Exception
            GestErr(Ex, Me, "")
            bRet = False
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' Reverts one promotion row to its last accepted state. nRow indexes the filtered Select
    ''' result, not the table. For example, if strFilter matches table rows 3 and 7, nRow = 1
    ''' reverts row 7.
    ''' </summary>
    Public Overridable Function PromoRipristina(ByVal nRow As Integer, ByVal strFilter As String) As Boolean
        Dim bRet As Boolean = True

        Try
            ' An nRow outside the filtered result, or a filter that Select cannot parse, throws
            ' here and ends in GestErr with False. RejectChanges on a row that was added since the
            ' last accept removes that row from the table.
            dsPromoShared.Tables("MOVHHPROMO").Select(strFilter)(nRow).RejectChanges()
            bRet = True
        Catch Ex As System.Exception
            GestErr(Ex, Me, "")
            bRet = False
        End Try

        Return bRet
    End Function

    ' Salva i dati della tabella MOVHHPROMO relativo al cliente corrente
    '---------------------------------------------------------------------------------------
    Public Overridable Function PromoSalva(ByVal bDelete As Boolean) As Boolean
        ' The result is True unless the data layer reports failure or an exception occurs.
        PromoSalva = True
        Try

            dsPromoShared.Tables("MOVHHPROMO").AcceptChanges()

            ' aggiorna il db
            PromoSalva = CType(oCldBoll, CLHVEBOLL).PromoSalva(strDittaCorrente, CLN__STD.NTSCInt(dttET.Rows(0)("et_conto")), dsPromoShared)
        Catch ex As Exception
            ' Exceptions from the accept step or from the data layer end here, and the caller sees
            ' False.
            PromoSalva = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ' Rimpiazza il metodo standard di evento CellVaLidaTION
    ' Viene invocato pochè su questa griglia ho installato questi
    ' eventi dal codice e ho tolto gli eventi aunomatici da XGD_Event.vb
    '---------------------------------------------------------------------------------------
    Public Overridable Sub PromoBeforeColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Dim strTmp As String = ""
        Dim strBefore As String

        Try
            'Se i due valori sono uguali non devo eseguire nessun before e
            'non devo nemmeno eseguire l'after, per far ciò popolo la variabile
            'strPromoPrevCelValue
            If ValoriUguali(e.ProposedValue.ToString(), e.Row(e.Column.ColumnName).ToString()) Then
                ' The marker is the upper-case column name followed by ";". For example, an
                ' unchanged "mp_qta" stores "MP_QTA;", which PromoAfterColUpdate then finds and
                ' removes. This is an assignment, so it replaces any marker still pending rather
                ' than adding to it.
                strPromoPrevCelValue = e.Column.ColumnName.ToUpper() & ";"
                Exit Sub
            End If

            ' Effettua controlli di congruenza
            '-----------------------------------------------------------------------------------------------------------
            If Not CheckCellaShort(e, strTmp) Then Throw New NTSException(strTmp)

            ' costruisce il nome del metodo richiesto ed invoca il metodo, 
            '-----------------------------------------------------------------------------------------------------------
            strBefore = "PromoBeforeColUpdate_" & e.Column.ColumnName.ToLower()
            ' The hook name uses the lower-case column name. For example, column "MP_QTA" looks
            ' for a public method "PromoBeforeColUpdate_mp_qta". A hook must be public and spelled
            ' exactly that way, or it is silently skipped.
            Dim mi As System.Reflection.MethodInfo = Me.GetType().GetMethod(strBefore)
            If Not mi Is Nothing Then
                ' The hook receives the same sender and event args. Exceptions thrown inside it
                ' arrive wrapped in a TargetInvocationException and reach GestErr below. The same
                ' catch also receives the NTSException raised when CheckCellaShort fails, and in
                ' that case no hook is invoked.
                mi.Invoke(Me, New Object() {sender, e})
            End If

        Catch EX As Exception
            ' Errors are reported but not rethrown, so the exception does not reach the DataTable
            ' from this handler.
            GestErr(EX, Me, "")
        End Try
    End Sub


    ' Rimpiazza il metodo standard di evento CellVaLidaTION
    ' Viene invocato pochè su questa griglia ho installato questi
    ' eventi dal codice e ho tolto gli eventi aunomatici da XGD_Event.vb
    '---------------------------------------------------------------------------------------
    Public Overridable Sub PromoAfterColUpdate(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        ' Handles ColumnChanged on MOVHHPROMO, after the new value has been stored.
        Dim strAfter As String
        Dim mi As System.Reflection.MethodInfo

        Try
            'Se strPromoPrevCelValue contine il nome della colonna vuol dire
            'che non esegua il before update e nemmeno l'after.
            If strPromoPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper() & ";") > -1 Then
                'Tolgo il nome della colonna da strPromoPrevCelValue
                strPromoPrevCelValue = strPromoPrevCelValue.Remove(strPromoPrevCelValue.IndexOf(e.Column.ColumnName.ToUpper() & ";"), e.Column.ColumnName.ToUpper().Length + 1)
                ' A column flagged as unchanged by the before handler is skipped here. Its marker
                ' has just been removed so the next real change to it is processed.
                Exit Sub
            End If

            ' The changes flag is set only for values that really differed. Skipped columns leave
            ' it untouched.
            bPromoHasChanges = True

            ' serve all'aggiornamento degli altri dati accessori
            Dim et As New NTSEventArgs("GRIAGG", e.Column.Table.TableName & "è" & e.Column.ColumnName)
            ' The event argument joins the table name and column name with "è", for example
            ' "MOVHHPROMOèmp_qta", so the receiver can tell which cell changed.
            ThrowRemoteEvent(et)

            ' forza end edit sulla riga
            e.Row.EndEdit()

            e.Row.EndEdit()

            ' costruisce il nome del metodo richiesto ed invoca il metodo, (finchè non si sistema la cosa nella Designer.vb, perchè ad ogni generazione viene sovrascritto!)
            strAfter = "PromoAfterColUpdate_" & e.Column.ColumnName.ToLower()
            ' Same reflection lookup as the before handler, using the "PromoAfterColUpdate_"
            ' prefix and the lower-case column name. It runs after the event has been raised and
            ' the row edit has ended.
            mi = Me.GetType().GetMethod(strAfter)
            If Not mi Is Nothing Then mi.Invoke(Me, New Object() {sender, e})

        Catch EX As Exception
            ' Errors from the event, from EndEdit or from the hook are reported and not
            ' propagated.
            GestErr(EX, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only article code counts as valid and clears the description. Any
    ''' other code is checked against ARTICO, which also fills strDescr. On failure strErr gets the
    ''' translated message and the result is False. An exception also returns False but leaves
    ''' strErr unchanged.
    ''' </summary>
    Public Overridable Function edMosto_Validated(ByVal sCod As String, ByRef strDescr As String, ByRef strErr As String) As Boolean

        edMosto_Validated = False
        Try
            If sCod.Trim() = "" Then
                strDescr = ""
                edMosto_Validated = True
            Else
                If Not oCldBoll.ValCodiceDb(sCod, strDittaCorrente, "ARTICO", "S", strDescr, Nothing, "", "", "") Then
                    ' The message comes from oApp.Tr using a numeric identifier and the default
                    ' text shown.
                    strErr = oApp.Tr(Me, 128846877415886000, "Codice articolo non corretto")
                    edMosto_Validated = False
                    Exit Function
                Else
                    edMosto_Validated = True
                End If

            End If
        Catch ex As Exception
            edMosto_Validated = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Works like edMosto_Validated. Here the value 0 stands for an empty causal, and any other
    ''' number is checked as text against TABCAUM.
    ''' </summary>
    Public Overridable Function edCausale_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean

        edCausale_Validated = False
        Try
            If nCod = 0 Then
                strDescr = ""
                edCausale_Validated = True
            Else
                If Not oCldBoll.ValCodiceDb(nCod.ToString(), strDittaCorrente, "TABCAUM", "N", strDescr, Nothing, "", "", "") Then
                    ' This reuses the same translation identifier as the article message, with a
                    ' different default text.
                    strErr = oApp.Tr(Me, 128846877415886000, "Codice causale magazzino non corretto")
                    edCausale_Validated = False
                    Exit Function
                Else
                    edCausale_Validated = True
                End If

            End If
        Catch ex As Exception
            edCausale_Validated = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Works like edCausale_Validated, but the code is checked against TABHHVA.
    ''' </summary>
    Public Overridable Function edVasca_Validated(ByVal nCod As Integer, ByRef strDescr As String, ByRef strErr As String) As Boolean

        edVasca_Validated = False
        Try
            If nCod = 0 Then
                strDescr = ""
                edVasca_Validated = True
            Else
                If Not oCldBoll.ValCodiceDb(nCod.ToString(), strDittaCorrente, "TABHHVA", "N", strDescr, Nothing, "", "", "") Then
                    strErr = oApp.Tr(Me, 128846877415886011, "Codice vasca non corretto")
                    edVasca_Validated = False
                    Exit Function
                Else
                    edVasca_Validated = True
                End If
            End If
        Catch ex As Exception
            edVasca_Validated = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Appends one row to dttEC and saves it through RecordSalva. Prices, discounts, commissions
    ''' and packages are set to 0, and the product, lot, quantity, causal and tank come from the
    ''' arguments.
    ''' </summary>
    Public Function AggiungeProdottoSpum(sProdotto As String, nLotto As String, nVasca As Short, nCausale As Short, dQta As Decimal) As Boolean
        AggiungeProdottoSpum = True

        Try
            ' The row is added to the table before its columns are filled, so the new row is
            ' always the last one. Every index below therefore uses Rows.Count - 1.
            dttEC.Rows.Add(dttEC.NewRow())
            With dttEC.Rows(dttEC.Rows.Count - 1)
                .Item("codditt") = "."
                .Item("codditt") = strDittaCorrente
                .Item("ec_codart") = sProdotto
                .Item("ec_colli") = 0
                .Item("xxo_lottox") = nLotto
                .Item("ec_quant") = dQta
                .Item("ec_prelist") = 0
                .Item("ec_scont1") = 0
                .Item("ec_scont2") = 0
                .Item("ec_scont3") = 0
                .Item("ec_scont4") = 0
                .Item("ec_scont5") = 0
                .Item("ec_scont6") = 0
                .Item("ec_provv") = 0
                .Item("ec_provv2") = 0
                .Item("ec_causale") = nCausale
                .Item("ec_hhvasca") = nVasca
            End With

            ' RecordSalva works on the row index. When it fails, the just-added row is deleted so
            ' dttEC does not keep an unsaved line. Deleting a row still in Added state removes it
            ' from the table.
            If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                AggiungeProdottoSpum = False
            End If

        Catch ex As Exception
            ' An exception while filling or saving leaves any row already added in dttEC, because
            ' the delete above runs only after a failed save.
            AggiungeProdottoSpum = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Builds two movement rows for a must processing step. The first unloads the still must, using
    ''' nCausaleScarico and the quantity worked out below. The second loads the concentrated must,
    ''' using nCausaleCarico and dQtaProdotta. Each row carries its own mass-volume value.
    ''' </summary>
    Public Function GeneraMovimentiMosto(sMostoFermo As String, sMostoConcentrato As String,
                                         nCausaleCarico As Short, nCausaleScarico As Short, dPercentuale As Decimal,
                                         dMassaVolMC As Decimal, dMassaVolMF As Decimal, dQtaProdotta As Decimal, dZuccheroConcentrato As Decimal, dZuccheroMosto As Decimal) As Boolean
        GeneraMovimentiMosto = True

        Try
            ' Worked example: with dQtaProdotta = 100, dZuccheroConcentrato = 0.6 and
            ' dZuccheroMosto = 0.2, the sugar is 60 and MCNecessario is 300. With dPercentuale =
            ' 40, QtaMostoFermo is 300 / 40 * 100 = 750. A result of 749.5 would also round to 750
            ' because of AwayFromZero.
            Dim ZuccheriConcentrato As Decimal = dQtaProdotta * dZuccheroConcentrato
            ' A zero dZuccheroMosto, or a zero dPercentuale on the next line, makes the Decimal
            ' division throw. The method then returns False without adding any row.
            Dim MCNecessario As Decimal = ZuccheriConcentrato / dZuccheroMosto
            Dim QtaMostoFermo As Decimal = Math.Round((MCNecessario / dPercentuale) * 100, 0, MidpointRounding.AwayFromZero)

            dttEC.Rows.Add(dttEC.NewRow())
            With dttEC.Rows(dttEC.Rows.Count - 1)
                .Item("codditt") = "."
                .Item("codditt") = strDittaCorrente
                .Item("ec_codart") = sMostoFermo
                .Item("ec_colli") = 0
                .Item("ec_quant") = QtaMostoFermo
                .Item("ec_prelist") = 0
                .Item("ec_scont1") = 0
                .Item("ec_scont2") = 0
                .Item("ec_scont3") = 0
                .Item("ec_scont4") = 0
                .Item("ec_scont5") = 0
                .Item("ec_scont6") = 0
                .Item("ec_provv") = 0
                .Item("ec_provv2") = 0
                .Item("ec_causale") = nCausaleScarico
                .Item("ec_hhmassavol") = dMassaVolMF
            End With

            ' If the first save fails, that row is removed and the result becomes False, but the
            ' second row is still added and saved.
            If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                GeneraMovimentiMosto = False
            End If

            dttEC.Rows.Add(dttEC.NewRow())
            With dttEC.Rows(dttEC.Rows.Count - 1)
                .Item("codditt") = "."
                .Item("codditt") = strDittaCorrente
                .Item("ec_codart") = sMostoConcentrato
                .Item("ec_colli") = 0
                .Item("ec_quant") = dQtaProdotta
                .Item("ec_prelist") = 0
                .Item("ec_scont1") = 0
                .Item("ec_scont2") = 0
                .Item("ec_scont3") = 0
                .Item("ec_scont4") = 0
                .Item("ec_scont5") = 0
                .Item("ec_scont6") = 0
                .Item("ec_provv") = 0
                .Item("ec_provv2") = 0
                .Item("ec_causale") = nCausaleCarico
                .Item("ec_hhmassavol") = dMassaVolMC
            End With

            ' The second save is handled the same way. The first row is already saved at this
            ' point and is not undone if this one fails.
            If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                GeneraMovimentiMosto = False
            End If
        Catch ex As Exception
            GeneraMovimentiMosto = False
            GestErr(ex, Me, "")
        End Try
    End Function

    ''' <summary>
    ''' Returns the ValCodiceDb result for the code in ARTICO and ignores the description. An
    ''' exception returns False after GestErr.
    ''' </summary>
    Public Overridable Function CheckArtico(ByVal strCodart As String) As Boolean
        Try
            If Not oCldBoll.ValCodiceDb(strCodart, strDittaCorrente, "ARTICO", "S", "", Nothing, "", "", "") Then
                Return False
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    Public Overridable Function FrequentiApri(
                            ByVal SelDestinazione As Boolean,
                            ByRef dsFrequenti As DataSet) As Boolean
        Dim bRet As Boolean = False
        ' The register pattern is passed to the data layer as is. It defaults to "[ABC]", a
        ' Like-style character class.
        Dim strRegistro As String = "[ABC]"
        Dim nDestinazione As Integer = -1

        Try
            ' Like "[LMJ]" matches only a single-character type of L, M or J. For those types the
            ' register pattern becomes "[LM]"; every other type, including an empty one, keeps
            ' "[ABC]".
            If NTSCStr(dttET.Rows(0)("et_tipork")) Like "[LMJ]" Then strRegistro = "[LM]"

            If SelDestinazione Then
                ' A destination of -1 is passed when no destination filter is requested. Otherwise
                ' the destination code from the header is used.
                nDestinazione = NTSCInt(dttET.Rows(0)("et_coddest"))
            End If
            ' The account, document date and the two PDB_ selection limits go to the data layer
            ' together with the register pattern, and the data layer fills dsFrequenti.
            bRet = CType(oCldBoll, CLHVEBOLL).FrequentiApri(strDittaCorrente, NTSCInt(dttET.Rows(0)("et_conto")),
                                                            nDestinazione, NTSCDate(dttET.Rows(0)("et_datdoc")),
                                                            PDB_GiorniSelezioneFrequenti, PDB_DocumentiSelezioneFrequenti,
                                                            strRegistro, dsFrequenti)
            If bRet Then
                dsFrequentiShared = dsFrequenti
                ' Accepting the loaded rows makes them the unchanged baseline for later edits on
                ' dsFrequentiShared.
                dsFrequentiShared.AcceptChanges()
            End If
        Catch Ex As System.Exception
            bRet = False
            GestErr(Ex, Me, "")
        End Try
        Return bRet
    End Function
End Class
