' Records a wine transformation against a shared document entity. The user adds base-wine
' quantities, each discharged from a vat, and the form keeps a litre total. From that total it
' derives montegradi, sucrose, produced quantity and produced grade, and on save it writes
' declaration data plus a load movement for the obtained wine. Init must run first, then
' InitEntity, because Load fills defaults from the entity's TESTA row 0. Base-wine additions and
' the final save both go through the entity's AggiungeProdottoSpum, with a different vat and
' reason on each call. The recalculation runs after each successful addition and whenever the
' grade or grams-per-hectolitre field is validated.
Imports System.CodeDom
Imports System.Data
Imports Bnveboll
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQLSTRING
Imports SytaVan.CLN__STD_COMP
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP
Imports SytaVan.CFC__DICTD
Imports System
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports SytaVan.CLE__CLDP.enum_campi_zoom
Partial Public Class FRMHHSPUM
    Inherits FRM__CHIL
    ''' <summary>
    ''' Entity whose shared dataset row TESTA(0) supplies the document date and warehouse and
    ''' receives the declaration fields. It is set by InitEntity, and every validation handler exits
    ''' early while it is still Nothing.
    ''' </summary>
    Public oCleBoll As CLFVEBOLL
    Public oCallParams As CLE__CLDP

    'DataSetPerSalvataggio
    Public ds As DataSet = New DataSet
    Public dcPromo As BindingSource = New BindingSource

    Public TipoDoc As String
    ''' <summary>
    ''' Filled from the vat table's capacity column when the syrup vat validates successfully.
    ''' ValoriDefaultControlli sets it back to Nothing, which for a Decimal means 0.
    ''' </summary>
    Public LitriVascaSciroppo As Decimal

    ''' <summary>
    ''' Must be called before the form is shown. It stores the menu, application and call
    ''' parameters, picks the company, builds the controls and returns True in every case. An empty
    ''' Ditta falls back to the application's current company.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param

        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""
        InitializeComponent()
        ' Set after InitializeComponent, so the designer size becomes the smallest size the user
        ' can shrink the window to.
        MinimumSize = Size
        Return True
    End Function

    ''' <summary>
    ''' Must run before Load, since default values read the document date from this entity. Each
    ''' call adds another RemoteEvent subscription, so calling it twice makes GestisciEventiEntity
    ''' run twice per event.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleBoll As CLEVEBOLL)
        oCleBoll = cleBoll

        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

#Region "Gestione Controlli"

    ''' <summary>
    ''' Called from Load. The setup is wrapped in InitControlsBeginEndInit(False/True), and the
    ''' closing call still runs after GestErr has reported an error from the inner block.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)

        Try

            ' Icons load inside their own Try, so a missing or unreadable image file only leaves a
            ' glyph unset and the rest of the setup continues.
            Try
                tlbSalva.Glyph = System.Drawing.Bitmap.FromFile(oApp.ChildImageDir & "\save.png")
                tlbRipristina.Glyph = System.Drawing.Bitmap.FromFile(oApp.ChildImageDir & "\restore.png")
                tlbZoom.Glyph = System.Drawing.Bitmap.FromFile(oApp.ChildImageDir & "\zoom.png")
                tlbGuida.Glyph = System.Drawing.Bitmap.FromFile(oApp.ChildImageDir & "\help.png")
                tlbEsci.Glyph = System.Drawing.Bitmap.FromFile(oApp.ChildImageDir & "\exit.png")
            Catch ex As Exception
            End Try

            tlbMain.NTSSetToolTip()

            edQtaVinoPrincipale.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656251, "Litri"), oApp.FormatQta)
            edCodVinoPrincipale.NTSSetParamTabe(oMenu, "Vino principale", 1, True)
            edCausaleCarico.NTSSetParamTabe(oMenu, "Codice causale carico", 87)
            edCausaleScarico.NTSSetParamTabe(oMenu, "Codice causale scarico", 87)

            edLitriTotale.NTSSetParam(oMenu, oApp.Tr(Me, 128666391508656251, "Litri totali"), oApp.FormatQta)
            edQtaVinoOttenuto.NTSSetParam(oMenu, oApp.Tr(Me, 128666391509656251, "Quantità prodotta"), oApp.FormatQta)
            edCodVinoOttenuto.NTSSetParamTabe(oMenu, "Vino ottenuto", 1, True)

            edLottoVinoOttenuto.NTSSetParam(oMenu, "Lotto vino ottenuto", 50, True)
            edLottoVinoPrincipale.NTSSetParam(oMenu, "Lotto vino principale", 50, True)
            edMetodo.NTSSetParam(oMenu, "Metodo spumantizzazione", 50, True)

            edGradoTotale.NTSSetParam(oMenu, "Grado totale", oApp.FormatImporti)
            edGradoVinoOttenuto.NTSSetParam(oMenu, "Grado vino ottenuto", oApp.FormatImporti)

            edMontegradiTotale.NTSSetParam(oMenu, "Montegradi", oApp.FormatImporti)

            edSaccarosioTotale.NTSSetParam(oMenu, "Saccarosio", oApp.FormatQta)
            edGrammiHL.NTSSetParam(oMenu, "Grammi Hl", oApp.FormatQta)

            ' Vat codes accept four digits from 0 to 9999 and open the vat table zoom. The syrup
            ' vat field below is configured the same way.
            edVascaVinoPrincipale.NTSSetParam(oMenu, "Vasca", "0", 4, 0, 9999)
            edVascaVinoPrincipale.NTSSetParamZoom("ZOOMTABHHVA")

            edVascaSciroppo.NTSSetParam(oMenu, "Vasca", "0", 4, 0, 9999)
            edVascaSciroppo.NTSSetParamZoom("ZOOMTABHHVA")

            edDataDichiarazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941794409, "Data Dichiarazione"), True)
            edAnnoDichiarazione.NTSSetParam(oMenu, "Anno dichiarazione", "0", 4, 0, 9999)
            edNumDichiarazione.NTSSetParam(oMenu, "Numero dichiarazione", "0", 8, 0, 99999999)
            ' The hour uses the mask "00.00" with an upper limit of 24.59. Salva stores it as a
            ' decimal in et_oriniz.
            edOraDichiarazione.NTSSetParam(oMenu, "Ora dichiarazione", "00.00", 5, 0, NTSCDec(24.59))

            ' The two lot fields force their zoom to be visible, which lets tlbZoom_ItemClick run
            ' its article-filtered lot lookup. The method field does not force it.
            edLottoVinoPrincipale.NTSForzaVisZoom = True
            edLottoVinoOttenuto.NTSForzaVisZoom = True
            edMetodo.NTSForzaVisZoom = False

            ' The script hook runs after every parameter is set, so a script can override any of
            ' the settings above.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Order matters: controls get their formats and ranges before ValoriDefaultControlli assigns
    ''' values, and GctlSetRoules runs last on the filled form.
    ''' </summary>
    Public Overridable Sub FRMHHSPUM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            InitControls()
            ValoriDefaultControlli()
            GctlSetRoules()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region

#Region "Routine Comuni"

    ''' <summary>
    ''' Resets every input and description, and is also used by the Restore button. It needs
    ''' oCleBoll with a TESTA row because the declaration date comes from et_datdoc. Without the
    ''' entity the read throws, and the caller's GestErr reports it.
    ''' </summary>
    Public Sub ValoriDefaultControlli()
        xxCausaleCarico.Text = ""
        xxCausaleScarico.Text = ""
        ' The reason field is set to 0 and its handler is called directly, so the description
        ' label goes through the same lookup as a user edit. The handler exits at once if no
        ' entity is attached.
        edCausaleCarico.Text = "0"
        edCausaleCarico_Validated(edCausaleCarico, Nothing)
        edCausaleScarico.Text = "0"
        edCausaleScarico_Validated(edCausaleScarico, Nothing)
        edCodVinoOttenuto.Text = ""
        edCodVinoPrincipale.Text = ""
        edQtaVinoOttenuto.Text = "0"
        edQtaVinoPrincipale.Text = "0"
        edVascaVinoPrincipale.Text = "0"
        edLitriTotale.Text = "0"
        edMontegradiTotale.Text = "0"
        edGradoTotale.Text = "0"
        edGradoVinoOttenuto.Text = "0"
        edSaccarosioTotale.Text = "0"
        edNumDichiarazione.Text = "0"
        ' The year comes from today while the date comes from the document. A document dated in
        ' December and opened in January therefore shows a date and a year that differ.
        edAnnoDichiarazione.Text = DateTime.Today.Year.ToString
        edDataDichiarazione.Text = NTSCDate(oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_datdoc")).ToShortDateString
        edOraDichiarazione.Text = "0"
        edVascaSciroppo.Text = "0"
        edGrammiHL.Text = "0"

        xxCodVinoPrincipale.Text = ""
        xxCodVinoOttenuto.Text = ""

        ' Default method text. Salva copies it into et_riferim.
        edMetodo.Text = "CLASSICO CON FERMENTAZIONE IN BOTTIGLIA"

        edLottoVinoOttenuto.Text = ""
        edLottoVinoPrincipale.Text = ""

        xxLottoVinoPrincipale.Text = ""
        xxVascaVinoPrincipale.Text = ""
        xxVascaSciroppo.Text = ""
        xxLottoVinoOttenuto.Text = ""

        LitriVascaSciroppo = Nothing
    End Sub

    Public Overridable Sub FRMHHSPUM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region

#Region "Gestione Toolbar Comune"

    ''' <summary>
    ''' For the two lot fields, the lookup is filtered by the article typed in the matching
    ''' wine-code field. Any other focused field gets the standard zoom.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim c As CLE__CLDP

        Try

            c = New CLE__CLDP

            If edLottoVinoOttenuto.Focused Then

                ' A lot can be chosen only after a valid article. An empty code gives an info
                ' message, an unknown code gives an error, and in both cases no zoom opens.
                If edCodVinoOttenuto.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128569627222968750, "Indicare prima il codice articolo"))
                    Exit Sub
                ElseIf Not oCleBoll.CheckArtico(edCodVinoOttenuto.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128644986141468040, "Articolo inesistente." & vbCrLf & "Indicare un articolo valido prima di passare alla selezione di un lotto relativo."))
                    Exit Sub
                End If

                c.strTipo = edCodVinoOttenuto.Text

                NTSZOOM.strIn = edLottoVinoOttenuto.Text
                NTSZOOM.ZoomStrIn("ZOOMANALOTTI", DittaCorrente, c)

                ' The field is written back only when the zoom returned a different value, so
                ' cancelling or re-picking the same lot leaves the field untouched.
                If NTSZOOM.strIn <> edLottoVinoOttenuto.Text Then edLottoVinoOttenuto.NTSTextDB = NTSZOOM.strIn

            ElseIf edLottoVinoPrincipale.Focused Then

                If edCodVinoPrincipale.Text.Trim = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128569627222968750, "Indicare prima il codice articolo"))
                    Exit Sub
                ElseIf Not oCleBoll.CheckArtico(edCodVinoPrincipale.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128644986141468040, "Articolo inesistente." & vbCrLf & "Indicare un articolo valido prima di passare alla selezione di un lotto relativo."))
                    Exit Sub
                End If

                c.strTipo = edCodVinoPrincipale.Text
                ' The principal-wine lot lookup is also filtered by the document's warehouse and
                ' date, with year 0. The obtained-wine lookup passes only the article.
                c.nMagaz = NTSCInt(oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_magaz"))
                c.nAnno = 0
                c.strDatreg = NTSCDate(oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_datdoc")).ToShortDateString

                NTSZOOM.strIn = edLottoVinoPrincipale.Text
                NTSZOOM.ZoomStrIn("ZOOMANALOTTI", DittaCorrente, c)

                If NTSZOOM.strIn <> edLottoVinoPrincipale.Text Then edLottoVinoPrincipale.NTSTextDB = NTSZOOM.strIn

            Else
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            ' The form closes only when Salva returns True. A failed check, a No answer or a
            ' failed write leaves the form open with its entries intact.
            If Salva() Then
                Me.Close()
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' Restore clears everything, including the accumulated litre total and the derived
            ' values.
            ValoriDefaultControlli()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub
#End Region

#Region " Validate Dei Controlli "
    ''' <summary>
    ''' Despite its name, this handles Validating, so it runs before focus leaves the field. The
    ''' code is uppercased before the lookup, and a rejected code clears both the code and its
    ''' description.
    ''' </summary>
    Private Sub edCodVinoPrincipale_Validated(sender As Object, e As EventArgs) Handles edCodVinoPrincipale.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            edCodVinoPrincipale.Text = edCodVinoPrincipale.Text.ToUpper()

            If Not oCleBoll.edMosto_Validated(edCodVinoPrincipale.Text, pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edCodVinoPrincipale.Text = ""
                xxCodVinoPrincipale.Text = ""
            Else
                xxCodVinoPrincipale.Text = pDescrizione
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edCodVinoOttenuto_Validated(sender As Object, e As EventArgs) Handles edCodVinoOttenuto.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            edCodVinoOttenuto.Text = edCodVinoOttenuto.Text.ToUpper()

            If Not oCleBoll.edMosto_Validated(edCodVinoOttenuto.Text, pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edCodVinoOttenuto.Text = ""
                xxCodVinoOttenuto.Text = ""
            Else
                xxCodVinoOttenuto.Text = pDescrizione
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the grade is accepted and recalculates all derived values from the current total.
    ''' </summary>
    Private Sub edGradoTotale_Validated(sender As Object, e As EventArgs) Handles edGradoTotale.Validated

        Try
            If oCleBoll Is Nothing Then Exit Sub
            EseguiCalcolo()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edGrammiHL_Validated(sender As Object, e As EventArgs) Handles edGrammiHL.Validated

        Try

            If oCleBoll Is Nothing Then Exit Sub
            EseguiCalcolo()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' An unknown reason shows the message from edCausale_Validated and reverts the field to "0".
    ''' ValoriDefaultControlli also calls this handler directly with a Nothing argument.
    ''' </summary>
    Private Sub edCausaleCarico_Validated(sender As Object, e As EventArgs) Handles edCausaleCarico.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleCarico.Text), pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edCausaleCarico.Text = "0"
                xxCausaleCarico.Text = ""
            Else
                xxCausaleCarico.Text = pDescrizione
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edCausaleScarico_Validated(sender As Object, e As EventArgs) Handles edCausaleScarico.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleScarico.Text), pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edCausaleScarico.Text = "0"
                xxCausaleScarico.Text = ""
            Else
                xxCausaleScarico.Text = pDescrizione
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Private Sub edVascaVinoPrincipale_Validated(sender As Object, e As EventArgs) Handles edVascaVinoPrincipale.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            If Not oCleBoll.edVasca_Validated(NTSCInt(edVascaVinoPrincipale.Text), pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edVascaVinoPrincipale.Text = "0"
                xxVascaVinoPrincipale.Text = ""
            Else
                xxVascaVinoPrincipale.Text = pDescrizione
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' On success it also looks up the vat's capacity. On failure the field reverts to "0" and
    ''' LitriVascaSciroppo keeps its previous value.
    ''' </summary>
    Private Sub edVascaSciroppo_Validated(sender As Object, e As EventArgs) Handles edVascaSciroppo.Validating
        Dim pDescrizione As String = ""
        Dim strMSG As String = ""

        Try

            If oCleBoll Is Nothing Then Exit Sub

            If Not oCleBoll.edVasca_Validated(NTSCInt(edVascaSciroppo.Text), pDescrizione, strMSG) Then
                oApp.MsgBoxErr(strMSG)
                edVascaSciroppo.Text = "0"
                xxVascaSciroppo.Text = ""
            Else
                xxVascaSciroppo.Text = pDescrizione

                ' The filter is built from the integer value of the field, for example "12" gives
                ' tb_codhhva=12.
                oCleBoll.PDB_vCampo(oCleBoll.strDittaCorrente, "TABHHVA", "tb_capacita", "tb_codhhva=" & NTSCInt(edVascaSciroppo.Text).ToString, LitriVascaSciroppo)
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns True only when every check passes, the user answers Yes and AggiungeProdottoSpum
    ''' succeeds. ValidaLastControl runs first so the field being edited is validated before the
    ''' checks read it.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Dim rc As Boolean = True
        Dim dwRes1 As DialogResult

        Try
            ValidaLastControl()
            If Not GctlControllaOutNotEqual() Then
                Salva = False
                Exit Function
            End If


            ' Only the obtained wine code, a nonzero load reason and a nonzero produced quantity
            ' are required. Lot, vat and declaration fields may stay empty or zero.
            If NTSCStr(edCodVinoOttenuto.Text) = "" OrElse NTSCShort(edCausaleCarico.Text) = 0 OrElse NTSCDec(edQtaVinoOttenuto.Text) = 0 Then
                oApp.MsgBoxInfo("Compilare tutti i campi prima di procedere.")
                rc = False
            End If

            If rc Then

                dwRes1 = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128550728308294536, "Procedere con la scrittura dei movimenti?"))

                Select Case dwRes1
                    Case DialogResult.Yes

                        'Devo salvare qui i dati di dichiarazione dal momento che ho bisogno per forza nel dset del numero di uscita.

                        oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_riferim") = edMetodo.Text

                        ' The declaration year, number, date and hour go into TESTA row 0 before
                        ' the movement is added, converted by the NTSC helpers.
                        oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_annpar") = NTSCInt(edAnnoDichiarazione.Text)
                        oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_numpar") = NTSCInt(edNumDichiarazione.Text)
                        oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_datpar") = NTSCDate(edDataDichiarazione.Text)
                        oCleBoll.dsShared.Tables("TESTA").Rows(0).Item("et_oriniz") = NTSCDec(edOraDichiarazione.Text)

                        ' The obtained wine is loaded with vat 0 and the load reason, using the
                        ' produced quantity from EseguiCalcolo or as edited by the user.
                        rc = oCleBoll.AggiungeProdottoSpum(NTSCStr(edCodVinoOttenuto.Text), edLottoVinoOttenuto.Text, 0, NTSCShort(edCausaleCarico.Text), NTSCDec(Me.edQtaVinoOttenuto.Text))

                    ' No, Cancel and Abort all make Salva return False without writing anything
                    ' further.
                    Case DialogResult.No
                        rc = False
                    Case DialogResult.Cancel
                        rc = False
                    Case DialogResult.Abort
                        rc = False

                End Select
            End If
        Catch ex As Exception
            GestErr(ex, Me)
            ' An exception makes the save report failure, so tlbSalva keeps the form open.
            rc = False
        End Try
        Salva = rc
    End Function

    Public Overridable Sub cmdAggiungiProdotto_Click(sender As Object, e As EventArgs) Handles cmdAggiungiProdotto.Click
        Try

            AggiungiProdotto()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Discharges the base wine with its lot, vat, discharge reason and litres. Only a successful
    ''' addition updates the running total, so entries of 500 and 300 give 800, and a failed one
    ''' leaves the total unchanged.
    ''' </summary>
    Private Sub AggiungiProdotto()
        Dim rc As Boolean = True

        Try
            rc = oCleBoll.AggiungeProdottoSpum(NTSCStr(edCodVinoPrincipale.Text), edLottoVinoPrincipale.Text, NTSCShort(edVascaVinoPrincipale.Text), NTSCShort(edCausaleScarico.Text), NTSCDec(Me.edQtaVinoPrincipale.Text))

            If rc Then
                ' The total is kept as formatted text and re-parsed on each addition, so it
                ' carries whatever precision FormatQta shows.
                edLitriTotale.Text = (NTSCDec(edLitriTotale.Text) + NTSCDec(Me.edQtaVinoPrincipale.Text)).ToString(oApp.FormatQta)
                EseguiCalcolo()
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each result is written to its field, and later steps read that formatted text back. The
    ''' produced quantity therefore uses the sucrose value already rounded to two decimals, not the
    ''' raw product.
    ''' </summary>
    Private Sub EseguiCalcolo()

        ' With 1000 litres, grade 11 and 24 g/hL, montegradi is 1000*11 = 11000. Sucrose is
        ' 1000*100*24/1000/100 = 24. Produced quantity is 1000 + 24*0.6 = 1014.4, rounded half
        ' away from zero to 1014. Produced grade is 11 + 1.5 = 12.5, a fixed increase that does
        ' not depend on sucrose.
        Try
            'Calcolo dei montegradi:
            edMontegradiTotale.Text = Math.Round(NTSCDec(edLitriTotale.Text) * NTSCDec(Me.edGradoTotale.Text), 2, MidpointRounding.AwayFromZero).ToString(oApp.FormatImporti)

            'Calcolo saccarosio
            edSaccarosioTotale.Text = Math.Round(((((NTSCDec(edLitriTotale.Text) * 100) * NTSCDec(edGrammiHL.Text) / 1000) / 100)), 2, MidpointRounding.AwayFromZero).ToString(oApp.FormatImporti)

            'Calcolo quanità vino ottenuta
            edQtaVinoOttenuto.Text = Math.Round(CDbl(NTSCDec(edLitriTotale.Text)) + CDbl(NTSCDec(edSaccarosioTotale.Text)) * 0.6, 0, MidpointRounding.AwayFromZero).ToString(oApp.FormatQta)

            'Calcolo grado vino ottenuto
            edGradoVinoOttenuto.Text = Math.Round(CDbl(NTSCDec(edGradoTotale.Text)) + 1.5, 2, MidpointRounding.AwayFromZero).ToString(oApp.FormatImporti)

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs Salva but ignores its result and does not close the form. The entity's
    ''' bRiapriDocSuSalva is captured first and restored in Finally, so any change made to it during
    ''' the save is undone even when an error occurs.
    ''' </summary>
    Private Sub cmdStampaSpum_Click(sender As Object, e As EventArgs) Handles cmdStampaSpum.Click
        Dim bRiapriDocSuSalva_Inizio As Boolean = oCleBoll.bRiapriDocSuSalva

        Try
            Salva()
        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            oCleBoll.bRiapriDocSuSalva = bRiapriDocSuSalva_Inizio
        End Try
    End Sub

End Class
