''' <summary>
''' Shows the rows of the FREQUENTI table that the document entity fills, in a grid where only the
''' fr_qtaric and fr_qtariccolli columns are left editable, and hands those rows back to the caller
''' when the form closes. The caller must run Init and then InitEntity before the form loads,
''' because Load reads oMenu, oApp, DittaCorrente and oCleBoll. On Load the grid is configured, the
''' saved destination filter is restored, and the table is filled. Toggling the checkbox refills the
''' same DataSet. Every close path goes through FormClosing, which runs Salva and cancels the close
''' if Salva fails.
''' </summary>
Public Class FRMHHFREQ

#Region "Variabili modulo"
    Public oCleBoll As CLEVEBOLL    'oggetto entità bolla
    ''' <summary>
    ''' Parameters received in Init; Salva writes the grid's row collection into its ctlPar1 so the
    ''' caller can read the results.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Filled by FrequentiApri and bound through dcFreq; it lives as long as the form, so each
    ''' reload reuses it.
    ''' </summary>
    Public ds As New System.Data.DataSet()
    Public dcFreq As New BindingSource
    Public TipoDoc As String    'tipo documento corrente
#End Region

#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", _
                            Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        'SALVO IN PUBLIC OGGETTO DI MENU E OGGETTO APPLICATIVO
        oMenu = Menu : oApp = oMenu.App
        'SALVO PARAMETRI DI CHIAMATA
        oCallParams = Param

        'RIPRESA VALORE DITTA CORRENTE.
        If Ditta <> "" Then
            ' An explicit company code passed by the caller wins; an empty string falls back to
            ' the application's current one.
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'TIPO DOCUMENTO CORRENTE
        GctlTipoDoc = ""

        'INIZIALIZZAZIONE DEI CONTROLLI DI MASCHERA
        '--------------------------------------(EXTASY BEGIN)
        InitializeComponent()
        ' Captured after InitializeComponent, so the form can never be shrunk below its designed
        ' size.
        Me.MinimumSize = Me.Size
        '---------------------------------------(EXTASY END)

        Return True
    End Function
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub InitEntity(ByRef cleBoll As CLEVEBOLL)

        ' The entity must be set here before Load, which dereferences it. Each call adds another
        ' RemoteEvent subscription to GestisciEventiEntity.
        oCleBoll = cleBoll
        'AGGANCIO AGLI EVENTI DELL'ENTITÀ
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub InitControls()

        ' Disabilito tutti i Controlli e i Menu contestuali
        InitControlsBeginEndInit(Me, False)
        ' Lookup table for the fr_stasino combo column, where "cod" is the stored code and "val"
        ' is the label shown.
        Dim dttCombo As New DataTable
        Try
            '-----------------------------------------------(EXTASY BEGIN)

            ' ----------------------------------------------------------
            ' CARICO LE ICONE DELLA TOOLBAR SE ESISTONO
            ' ----------------------------------------------------------
            Dim ex As Exception
            ' All five icons share one Try with an empty Catch, so a missing file leaves that
            ' glyph and every later one at its default without raising an error.
            Try
                tlbSalva.Glyph = Image.FromFile(oApp.ChildImageDir & "\save.png")
                tlbRipristina.Glyph = Image.FromFile(oApp.ChildImageDir & "\restore.png")
                tlbZoom.Glyph = Image.FromFile(oApp.ChildImageDir & "\zoom.png")
                tlbGuida.Glyph = Image.FromFile(oApp.ChildImageDir & "\help.png")
                tlbEsci.Glyph = Image.FromFile(oApp.ChildImageDir & "\exit.png")
            Catch ex
            End Try

            'SETTO I TOOLTIP DEI PULSANTI
            tlbMain.NTSSetToolTip()

            'CARICO ELEMENTI NELLE TABELLE DI DECODIFICA (PER COMBO,LISTGRID,ECC)

            ' CREO IL MODELLO COSTRUENDO LA TABELLA DEL CAMPO..
            dttCombo.Columns.Add("cod", GetType(String))
            dttCombo.Columns.Add("val", GetType(String))

            ' CARICO I VALORI.. (STAMPA RIGA)
            dttCombo.Rows.Add(New Object() {"S", "Si"})
            ' The codes are the values stored in fr_stasino. Any code not in this list has no
            ' label in the combo.
            dttCombo.Rows.Add(New Object() {"N", "No"})
            dttCombo.Rows.Add(New Object() {"B", "Solo in bolla"})
            dttCombo.Rows.Add(New Object() {"D", "Solo in fattura"})
            dttCombo.Rows.Add(New Object() {"O", "Omaggi (imponibile)"})
            dttCombo.Rows.Add(New Object() {"M", "Sconto merce"})
            dttCombo.Rows.Add(New Object() {"X", "Sconto merce NC"})
            dttCombo.Rows.Add(New Object() {"P", "Omaggi (imp. + IVA)"})

            ' -- conferma
            dttCombo.AcceptChanges()

            'INIZIALIZZO LA GRIGLIA E LE SUE COLONNE
            grvFreq.NTSSetParam(oMenu, "DETTAGLIO FREQUENTI")
            ' Each column gets a translated caption. For the string columns the number is its
            ' length, and for the numeric ones the format and length come from the application
            ' settings.
            fr_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128666500754062512, "Codice"), 50)
            fr_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828004013, "Descrizione"), 40)
            fr_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828004014, "Des. int."), 40)
            fr_codori.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828160015, "Cod. ori"), 50)
            fr_data.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128558581828316016, "Data"), True)
            fr_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828160017, "UMP"), 3)
            fr_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316018, "Quantità"), oApp.FormatQta, 13)
            fr_qtaric.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316019, "Qta ric."), oApp.FormatQta, 13)
            fr_umcolli.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828160017, "UM"), 3)
            fr_colli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316018, "Colli"), oApp.FormatQta, 13)
            fr_qtariccolli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316019, "Colli ric."), oApp.FormatQta, 13)
            fr_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179066484468, "Prezzo"), oApp.FormatPrzUn, 13)
            fr_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179088376128, "Sconto 1"), oApp.FormatSconti, 6, -100, 100)
            fr_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179124340998, "Sconto 2"), oApp.FormatSconti, 6, -100, 100)
            fr_scont3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179162025927, "Sconto 3"), oApp.FormatSconti, 6, -100, 100)
            fr_scont4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179183135742, "Sconto 4"), oApp.FormatSconti, 6, -100, 100)
            fr_scont5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179222697099, "Sconto 5"), oApp.FormatSconti, 6, -100, 100)
            fr_scont6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179244119652, "Sconto 6"), oApp.FormatSconti, 6, -100, 100)
            fr_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828160020, "Note"), 0, True)
            fr_stasino.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055179500095705, "Stampa riga"), dttCombo, "val", "cod")

            'in visualizzazione
            grvFreq.Columns("fr_codart").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_descr").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_desint").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_codori").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_data").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_unmis").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_quant").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_umcolli").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_colli").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_prezzo").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont1").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont2").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont3").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont4").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont5").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_scont6").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_note").OptionsColumn.ReadOnly = True
            grvFreq.Columns("fr_stasino").OptionsColumn.ReadOnly = True

            ' "S" and "N" are the values passed for the checked and unchecked states.
            ckDestinazione.NTSSetParam(oMenu, oApp.Tr(Me, 129248603853818813, "Destinazione"), "S", "N")

            'STRUTTURA
            grvFreq.NTSAllowInsert = False
            ' The grid edits existing rows only; its rows come solely from FrequentiApri.
            grvFreq.NTSAllowDelete = False

            grvFreq.DisableColumnSortFilter()

            '-----------------------------------------------(EXTASY END)
            '------------------------------------------------------------------------------------------- 
            ' Eventi Entità
            '------------------------------------------------------------------------------------------- 
            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            ' Errors are reported rather than thrown, and the re-enable call below runs in either
            ' case because it sits outside the Try.
            GestErr(ex, Me, "")
        End Try
        ' Abilito tutti i Controlli e i Menu contestuali
        InitControlsBeginEndInit(Me, True)

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub FRMHHFREQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'INIZIALIZZO I CONTROLLI
        Try
            ''Inizializzazione
            InitControls()

            ' Salva stores "-1" or "0", so CBool("-1") gives True and CBool("0") gives False here.
            ' The default "0" leaves the filter off when no setting exists.
            ckDestinazione.Checked = CBool(oMenu.GetSettingBusDitt(DittaCorrente, "BSVEBOLL", "RECENT", ".", "PDB_FiltroFrequentiDestinazione", "0", " ", "0"))

            ' This loads the list with the restored filter value.
            CaricaFrequenti()

            ' This assumes the entity's header table already holds at least one row. Rows(0)
            ' throws otherwise, and the error goes to GestErr.
            lbCliente.Text = NTSCStr(oCleBoll.dttET.Rows(0)("xx_conto"))
            ' A destination code of 0 or less means none, so the label is cleared instead of
            ' showing an empty destination.
            If NTSCInt(oCleBoll.dttET.Rows(0)("et_coddest")) > 0 Then
                lbDestinazione.Text = "Destinazione: " & NTSCStr(oCleBoll.dttET.Rows(0)("xx_coddest"))
            Else
                lbDestinazione.Text = ""
            End If

            ''*** ROUTINE_GESTIONE_DIRITTI ***
            Me.GctlSetRoules()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    ''' <summary>
    ''' riempio la griglia con gli articoli frequenti
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaFrequenti()
        ' The checkbox decides whether FrequentiApri filters by destination. The cast requires
        ' oCleBoll to actually be a CLFVEBOLL, or an InvalidCastException is raised.
        CType(oCleBoll, CLFVEBOLL).FrequentiApri(ckDestinazione.Checked, ds)

        dcFreq.DataSource = ds.Tables("FREQUENTI")
        ' Marking every loaded row Unchanged means that after the user types, only edited rows
        ' have a RowState of Modified when the caller reads them.
        ds.AcceptChanges()
        grFreq.DataSource = dcFreq

    End Sub

    ''' <summary>
    ''' Runs on every close, including from the Exit button and after tlbSalva, so the rows are
    ''' always handed back before the form goes away.
    ''' </summary>
    Public Overridable Sub FRMHHFREQ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Moves focus onto the grid before Salva calls ValidaLastControl, so focus is no
            ' longer on whichever control was active.
            grvFreq.Focus()
            If Not Salva() Then
                ' salvataggio non riuscito: non chiudo
                e.Cancel = True
                Exit Sub
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Private Sub ckDestinazione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDestinazione.CheckedChanged

        ' Reruns the query with the new filter state. Any quantities already typed are lost
        ' because the table is refilled.
        CaricaFrequenti()

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

        Try
            Me.NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick

        Try
            ' Me.Close raises FormClosing, which calls Salva a second time and keeps the form open
            ' if that call fails.
            Salva()
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub
#End Region
#Region " Progress Codice Generato da VB.NET 1.5 "
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

        ' No separate save here: FormClosing still runs Salva, so the filter and rows are stored
        ' on this path too.
        Me.Close()

    End Sub
#End Region
#Region "Salva dati video"
    Public Overridable Function Salva() As Boolean

        Salva = True
        Try
            ' The filter is persisted as "-1" for checked and "0" for unchecked, matching the
            ' CBool read in Load.
            oMenu.SaveSettingBus("BSVEBOLL", "RECENT", ".", "PDB_FiltroFrequentiDestinazione", NTSCStr(IIf(ckDestinazione.Checked, "-1", "0")), " ", True, True, False)
            ValidaLastControl()
            ' Passes the live row collection, not a snapshot, so the caller reads the values and
            ' RowState the grid left in the FREQUENTI table.
            oCallParams.ctlPar1 = ds.Tables("FREQUENTI").Rows
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' A False result is what makes FormClosing cancel the close.
            Salva = False
        End Try

    End Function
#End Region

End Class
