' A panel of input fields for EAD data: transport details, recipient and destination place, accisa
' codes and outcome, plus four buttons whose actions are passed to the host. The host calls
' NTSSetParam first. It stores the menu, the application object, the field name and the call
' parameters, sets oParent to the containing form, and then runs InitControls and ApplicaConfUI in
' that order. InitControls gives each listed field its caption and fills each combo from a small
' DataTable built in code. Entity events go to oParent through GestisciEventiEntity, and each
' button raises its own event carrying an NTSEventArgs whose first argument is "EAD".
Partial Public Class NTSHHCEAD
    Inherits NTSUserControl

#Region "Private properties"
#End Region

#Region "Objects"
#End Region

#Region "Controlli"
#End Region

    ''' <summary>
    ''' Relies on oParent, oMenu and oApp being set already, which NTSSetParam does before calling
    ''' it. The paired InitControlsBeginEndInit calls, False first and True at the end, bracket the
    ''' whole setup.
    ''' </summary>
    Public Overridable Sub InitControls()
        oParent.InitControlsBeginEndInit(Me, False)

        Try
            Try
                '↓↓↓ EX ChildInit
            Catch ex As Exception
            End Try

            ' Most captions are passed to oApp.Tr as a numeric key together with the Italian
            ' default text. The other arguments vary per field and are handed unchanged to each
            ' control's NTSSetParam.
            FLP15GEAD.NTSSetParam(oMenu, "FLP15GEAD")
            edEt_hhdaa.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791401, "Numero DRAFT"), 21, True)
            edxx_hhdatfat.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791409, "Data fattura EAD"), True)
            edxx_hhnumeroarc.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791412, "Numero ARC EAD elettronico"), 21, True)
            edxx_hhnumfat.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791413, "Numero fattura EAD"), 35, True)
            ckEt_hhstaracc.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791414, "Registro accisa stampato"), "S", "N")
            ckEt_hhstaracc.TabStop = False
            ' This is the only edit here that gets the longer argument list ("0", 2, 0, 99) rather
            ' than a number and a flag.
            edxx_hhduratatrasporto.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791415, "Durata trasporto EAD"), "0", 2, 0, 99)
            edxx_hhtrasportopiva.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791416, "Partita IVA trsportatore EAD"), 35, True)
            edxx_hhtrasportodenominazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791416, "Denominazione trsportatore EAD"), 182, True)
            edxx_hhtrasportoindirizzo.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791417, "Indirizzo trsportatore EAD"), 65, True)
            edxx_hhtrasportoncivico.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791418, "Numero civico trsportatore EAD"), 11, True)
            edxx_hhtrasportocap.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791419, "CAP trsportatore EAD"), 10, True)
            edxx_hhtrasportocitta.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791420, "Città trsportatore EAD"), 50, True)
            edxx_hhtrasportotarga.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791421, "Numero targa veicolo EAD"), 35, True)
            ' Combos get only a caption at this point. Their items are bound further down, after
            ' all the edits are configured.
            cbxx_hhumtrasporto.NTSSetParam(oApp.Tr(Me, 129055174941791422, "Unità di misura durata viaggio EAD"))
            cbxx_hhtrasportounita.NTSSetParam(oApp.Tr(Me, 129055174941791423, "Metodo di trasporto EAD"))
            cbxx_hhtrasportomod.NTSSetParam(oApp.Tr(Me, 129055174941791424, "Modalità trasporto EAD"))
            cbxx_hhtrasportolingua.NTSSetParam(oApp.Tr(Me, 129055174941791425, "Lingua EAD"))
            cbxx_hhtipologiaspeditore.NTSSetParam(oApp.Tr(Me, 129055174941791426, "Tipologia speditore EAD"))
            cbxx_hhresponsabile.NTSSetParam(oApp.Tr(Me, 129055174941791427, "Responsabile spedizione EAD"))
            edxx_hhdatachiusura.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791428, "Data chiusura EAD"), True)
            cbxx_hhesitospedizione.NTSSetParam(oApp.Tr(Me, 129055174941791429, "Esito spedizione EAD"))
            edxx_hhtrasportoinfo.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941791430, "Info agg."), 350, True)
            cbxx_hhtrasportoinfolingua.NTSSetParam(oApp.Tr(Me, 129055174941791431, "Lingua info agg."))
            edDestinatarioDenominazione.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063004, "Codice identificativo"), 182, True)
            edDestinatarioIndirizzo.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063005, "Indirizzo"), 65, True)
            edDestinatarioNumeroCivico.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063006, "Numero civico"), 11, True)
            edDestinatarioCap.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063007, "CAP"), 10, True)
            edDestinatarioCitta.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063008, "Città"), 50, True)
            ' The stato, accisa and EAD-type fields from here on pass literal caption strings
            ' rather than going through oApp.Tr. The three stato fields use NTSSetParamTabe
            ' instead of NTSSetParam.
            edDestinatarioStato.NTSSetParamTabe(oMenu, "Codice stato destinatario", 264, True)
            cbDestinatarioLinguaDescrizioni.NTSSetParam(oApp.Tr(Me, 128738065632063009, "Lingua descrizioni"))
            edLuogoDestinazioneDenominazione.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063011, "Codice identificativo"), 182, True)
            edLuogoDestinazioneIndirizzo.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063012, "Indirizzo"), 65, True)
            edLuogoDestinazioneNumeroCivico.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063013, "Numero civico"), 11, True)
            edLuogoDestinazioneCap.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063014, "CAP"), 10, True)
            edLuogoDestinazioneCitta.NTSSetParam(oMenu, oApp.Tr(Me, 128738065632063015, "Città"), 50, True)
            edLuogoDestinazioneStato.NTSSetParamTabe(oMenu, "Codice stato luogo destinazione", 264, True)
            cbLuogoDestinazioneLinguaDescrizioni.NTSSetParam(oApp.Tr(Me, 128738065632063016, "Lingua descrizioni"))
            edAn_hhstatoaccisa.NTSSetParamTabe(oMenu, "Codice stato accisa", 264, True)
            edAn_hhaccisa.NTSSetParam(oMenu, "Codice accisa", 18, True)
            edAn_hhaccisa2.NTSSetParam(oMenu, "Codice accisa 2", 18, True)
            cbAn_hhtipodestinazione.NTSSetParam("Tipo destinazione EAD")
            cbAn_hhtipomessaggio.NTSSetParam("Tipo messaggio EAD")
            edAn_hhcertificatoesenzione.NTSSetParam(oMenu, "Certificato esenz. EAD", 255, True)
            edAn_hhufficiodestinazione.NTSSetParam(oMenu, "Ufficio destinazione EAD", 8, True)

            'DATI AUTOMATICI COMBO
            '************Responsabile*******************
            Dim tResponsabile As New DataTable
            ' Every combo table has a String "cod" column used as ValueMember and a "val" column
            ' used as DisplayMember. Integer codes given to Rows.Add are stored as strings, so
            ' Rows.Add(3, ...) gives the selected value "3", not 3.
            tResponsabile.Columns.Add("cod", GetType(String))
            tResponsabile.Columns.Add("val", GetType(String))
            ' Code "0" is the "select an item" placeholder, so a saved "0" means nothing was
            ' chosen.
            tResponsabile.Rows.Add(0, "Selezionare un elemento")
            tResponsabile.Rows.Add(1, "Speditore")
            tResponsabile.Rows.Add(2, "Destinatario")
            tResponsabile.Rows.Add(3, "Proprietario dei prodotti")
            tResponsabile.Rows.Add(4, "Altro")
            ' AcceptChanges leaves every row Unchanged before binding, so the table has no pending
            ' additions.
            tResponsabile.AcceptChanges()

            cbxx_hhresponsabile.DataSource = tResponsabile
            cbxx_hhresponsabile.ValueMember = "cod"
            cbxx_hhresponsabile.DisplayMember = "val"

            '************Unità di misura durata viaggio giorni,ore*******************
            Dim tDurviaggio As New DataTable
            tDurviaggio.Columns.Add("cod", GetType(String))
            tDurviaggio.Columns.Add("val", GetType(String))
            ' This table has no placeholder row. The only values are "D" (Giorni) and "H" (Ore).
            tDurviaggio.Rows.Add("D", "Giorni")
            tDurviaggio.Rows.Add("H", "Ore")
            tDurviaggio.AcceptChanges()

            cbxx_hhumtrasporto.DataSource = tDurviaggio
            cbxx_hhumtrasporto.ValueMember = "cod"
            cbxx_hhumtrasporto.DisplayMember = "val"

            '************Modalità trasporto*******************
            Dim tModotrasporto As New DataTable
            tModotrasporto.Columns.Add("cod", GetType(String))
            tModotrasporto.Columns.Add("val", GetType(String))
            ' Here "0" is a real option, "Altro", not a placeholder. Code "6" is missing, so list
            ' position and code differ from the seventh row on. For example, "Trasporto per vie
            ' navigabili interne" is at index 7 but carries code "8", so the code must be read
            ' from ValueMember, never from the index.
            tModotrasporto.Rows.Add(0, "Altro")
            tModotrasporto.Rows.Add(1, "Trasporto marittimo")
            tModotrasporto.Rows.Add(2, "Trasporto ferroviario")
            tModotrasporto.Rows.Add(3, "Trasporto stradale")
            tModotrasporto.Rows.Add(4, "Trasporto aereo")
            tModotrasporto.Rows.Add(5, "Spedizione postale")
            tModotrasporto.Rows.Add(7, "Installazioni di trasporto fisse (oleodotto, ecc.)")
            tModotrasporto.Rows.Add(8, "Trasporto per vie navigabili interne")
            tModotrasporto.AcceptChanges()

            cbxx_hhtrasportomod.DataSource = tModotrasporto
            cbxx_hhtrasportomod.ValueMember = "cod"
            cbxx_hhtrasportomod.DisplayMember = "val"

            '************Metodo di trasporto*******************
            Dim tMetodo As New DataTable
            tMetodo.Columns.Add("cod", GetType(String))
            tMetodo.Columns.Add("val", GetType(String))
            ' Codes "1" to "5" follow the placeholder "0" with no gaps.
            tMetodo.Rows.Add(0, "Selezionare un elemento")
            tMetodo.Rows.Add(1, "Container")
            tMetodo.Rows.Add(2, "Veicolo")
            tMetodo.Rows.Add(3, "Rimorchio")
            tMetodo.Rows.Add(4, "Trattore")
            tMetodo.Rows.Add(5, "Installazioni di trasporto fisse (Oleodotto, Gasdotto)")
            tMetodo.AcceptChanges()

            cbxx_hhtrasportounita.DataSource = tMetodo
            cbxx_hhtrasportounita.ValueMember = "cod"
            cbxx_hhtrasportounita.DisplayMember = "val"

            '************Tipologia speditore*******************
            Dim tTiposped As New DataTable
            tTiposped.Columns.Add("cod", GetType(String))
            tTiposped.Columns.Add("val", GetType(String))
            ' Besides the placeholder there are only two choices, "1" and "2".
            tTiposped.Rows.Add(0, "Selezionare un elemento")
            tTiposped.Rows.Add(1, "Origine - Deposito fiscale (articolo 17 comma 1.a della Direttiva)")
            tTiposped.Rows.Add(2, "Origine - Speditore autorizzato (Importazione - articolo 17 comma 1.b della Direttiva)")
            tTiposped.AcceptChanges()

            cbxx_hhtipologiaspeditore.DataSource = tTiposped
            cbxx_hhtipologiaspeditore.ValueMember = "cod"
            cbxx_hhtipologiaspeditore.DisplayMember = "val"

            '************esito spedizione*******************
            Dim tEsito As New DataTable
            tEsito.Columns.Add("cod", GetType(String))
            tEsito.Columns.Add("val", GetType(String))
            ' Codes jump from "5" to "21". The "Ricezione" outcomes use "1" to "5" and the
            ' "Uscita" outcomes use "21" to "23", so index 6 holds code "21".
            tEsito.Rows.Add(0, "Selezionare un elemento")
            tEsito.Rows.Add(1, "Ricezione accettata e soddisfacente")
            tEsito.Rows.Add(2, "Ricezione accettata anche se insoddisfacente")
            tEsito.Rows.Add(3, "Ricezione rifiutata")
            tEsito.Rows.Add(4, "Ricezione parzialmente rifiutata")
            tEsito.Rows.Add(5, "Ricezione accettata e soddisfacente di una partita cumulativa")
            tEsito.Rows.Add(21, "Uscita accettata e soddisfacente")
            tEsito.Rows.Add(22, "Uscita accettata anche se insoddisfacente")
            tEsito.Rows.Add(23, "Uscita rifiutata")
            tEsito.AcceptChanges()

            cbxx_hhesitospedizione.DataSource = tEsito
            cbxx_hhesitospedizione.ValueMember = "cod"
            cbxx_hhesitospedizione.DisplayMember = "val"

            '*******linguaggio******
            Dim tLing As New DataTable
            tLing.Columns.Add("cod", GetType(String))
            tLing.Columns.Add("val", GetType(String))
            ' The placeholder code is the empty string, unlike the "0" used by the numeric combos.
            ' Code checking for "no language" must therefore test for "".
            tLing.Rows.Add("", "Selezionare un elemento")
            tLing.Rows.Add("bg", "Bulgaro")
            tLing.Rows.Add("bt", "Bulgaro (carattere latino)")
            tLing.Rows.Add("cs", "Ceco")
            tLing.Rows.Add("da", "Danese")
            tLing.Rows.Add("nl", "Olandese")
            tLing.Rows.Add("en", "Inglese")
            tLing.Rows.Add("et", "Estone")
            tLing.Rows.Add("fi", "Finlandese")
            tLing.Rows.Add("fr", "Francese")
            tLing.Rows.Add("ga", "Gaelico")
            tLing.Rows.Add("gr", "Greco (carattere latino)")
            tLing.Rows.Add("de", "Tedesco")
            tLing.Rows.Add("el", "Greco")
            tLing.Rows.Add("hr", "Croato")
            tLing.Rows.Add("hu", "Ungherese")
            tLing.Rows.Add("it", "Italiano")
            tLing.Rows.Add("lv", "Lettone")
            tLing.Rows.Add("lt", "Lituano")
            tLing.Rows.Add("mt", "Maltese")
            tLing.Rows.Add("pl", "Polacco")
            tLing.Rows.Add("pt", "Portoghese")
            tLing.Rows.Add("ro", "Rumeno")
            tLing.Rows.Add("sk", "Slovacco")
            tLing.Rows.Add("sl", "Sloveno")
            tLing.Rows.Add("es", "Spagnolo")
            tLing.Rows.Add("sv", "Svedese")
            tLing.AcceptChanges()

            ' The same tLing instance is the DataSource of all four language combos, so any row
            ' added to it or removed from it shows up in every one of them.
            cbxx_hhtrasportolingua.DataSource = tLing
            cbxx_hhtrasportolingua.ValueMember = "cod"
            cbxx_hhtrasportolingua.DisplayMember = "val"

            cbxx_hhtrasportoinfolingua.DataSource = tLing
            cbxx_hhtrasportoinfolingua.ValueMember = "cod"
            cbxx_hhtrasportoinfolingua.DisplayMember = "val"

            cbDestinatarioLinguaDescrizioni.DataSource = tLing
            cbDestinatarioLinguaDescrizioni.ValueMember = "cod"
            cbDestinatarioLinguaDescrizioni.DisplayMember = "val"

            cbLuogoDestinazioneLinguaDescrizioni.DataSource = tLing
            cbLuogoDestinazioneLinguaDescrizioni.ValueMember = "cod"
            cbLuogoDestinazioneLinguaDescrizioni.DisplayMember = "val"

            '*******Tipo destinazione EAD******
            Dim tTipoDestinazione As New DataTable
            tTipoDestinazione.Columns.Add("cod", GetType(String))
            tTipoDestinazione.Columns.Add("val", GetType(String))
            ' The placeholder is a single space shown against code "0". Code "7" is absent, so "8"
            ' follows "6", and the last row is at index 7 with code "8".
            tTipoDestinazione.Rows.Add(0, " ")
            tTipoDestinazione.Rows.Add(1, "Deposito fiscale (articolo 17 comma 1.a.i della Direttiva)")
            tTipoDestinazione.Rows.Add(2, "Destinatario registrato (articolo 17 comma 1.a.ii della Direttiva)")
            tTipoDestinazione.Rows.Add(3, "Destinatario registrato temporaneamente (articolo 17 comma 1.a.ii e articolo 19 della Direttiva)")
            tTipoDestinazione.Rows.Add(4, "Consegna diretta (articolo 17 comma 2 della Direttiva)")
            tTipoDestinazione.Rows.Add(5, "Destinatario esentato (articolo 17 comma 1.a.iv della Direttiva)")
            tTipoDestinazione.Rows.Add(6, "Esportazione (articolo 17 comma 1.a.iii della Direttiva)")
            tTipoDestinazione.Rows.Add(8, "Destinazione ignota (articolo 22 della Direttiva)")
            tTipoDestinazione.AcceptChanges()

            cbAn_hhtipodestinazione.DataSource = tTipoDestinazione
            cbAn_hhtipodestinazione.ValueMember = "cod"
            cbAn_hhtipodestinazione.DisplayMember = "val"

            '*******Tipo messaggio EAD******
            Dim tTipoMsgEAD As New DataTable
            tTipoMsgEAD.Columns.Add("cod", GetType(String))
            tTipoMsgEAD.Columns.Add("val", GetType(String))
            ' Apart from the blank placeholder "0", only one message type exists, code "1".
            tTipoMsgEAD.Rows.Add(0, " ")
            tTipoMsgEAD.Rows.Add(1, "Presentazione standard")
            tTipoMsgEAD.AcceptChanges()

            cbAn_hhtipomessaggio.DataSource = tTipoMsgEAD
            cbAn_hhtipomessaggio.ValueMember = "cod"
            cbAn_hhtipomessaggio.DisplayMember = "val"

            '↓↓↓ EX ChildDoneEvent
        Catch ex As Exception
            ' Because this catch handles the failure here, the closing InitControlsBeginEndInit
            ' call below still runs after a setup step throws. Its partner call at the top stays
            ' matched.
            CLN__STD.GestErr(ex, Me, "")
        End Try

        oParent.InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Entry point for the host. Menu and Param are kept in fields, and oApp is taken from the
    ''' menu, so InitControls can call oApp.Tr and pass oMenu to each field.
    ''' </summary>
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal NomeCampo As String, ByVal ChildChiamante As String, ByRef Param As CLE__CLDP)
        Try
            oMenu = Menu
            oApp = oMenu.oApp
            strNomeCampo = NomeCampo
            oCallParams = Param

            ' FindForm returns Nothing while the control is not yet placed on a form. This method
            ' must therefore run after the control has been added to its form, or the oParent
            ' calls in InitControls and GestisciEventiEntity will fail.
            oParent = Me.FindForm

            InitControls()
            ' ApplicaConfUI runs after InitControls, so it acts on controls whose captions and
            ' combo data are already set.
            ApplicaConfUI()

        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' After InitializeComponent, the designer size becomes the minimum size, so the panel can grow
    ''' but cannot shrink below its designed layout.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MinimumSize = Me.Size

    End Sub
#Region "Gestione eventi di Entity "


    ''' <summary>
    ''' Nothing is handled locally. Each entity event is forwarded as-is to oParent. Because e is
    ''' ByRef, any changes oParent makes to the arguments reach the caller.
    ''' </summary>
    Public Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)

        Try

            ' An exception thrown by the parent's handler is reported through GestErr and does not
            ' propagate to the sender.
            oParent.GestisciEventiEntity(sender, e)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try

    End Sub


#End Region

#Region "Eventi Controllo"

    ''' <summary>
    ''' The host tells the four actions apart by the second argument of NTSEventArgs: "RISERVA",
    ''' "PROVA", "REALE", "AGGCLIENTE".
    ''' </summary>
    Private Sub cmdEADRiserva_Click(sender As Object, e As EventArgs) Handles cmdEADRiserva.Click
        ' The Try also covers the handlers attached to the raised event, so an error inside them
        ' is reported through GestErr instead of escaping the button's Click.
        Try
            ' A new NTSEventArgs is built on each click, so handlers never share an instance
            ' between clicks.
            Dim e1 As New NTSEventArgs("EAD", "RISERVA")
            RaiseEvent EseguiEADRiserva(Me, e1)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern as the reservation button, with the second argument "PROVA" and a separate
    ''' event, so a host can subscribe to test sends without receiving real ones.
    ''' </summary>
    Private Sub cmdInvioEADProva_Click(sender As Object, e As EventArgs) Handles cmdInvioEADProva.Click
        Try
            Dim e1 As New NTSEventArgs("EAD", "PROVA")
            RaiseEvent EseguiInvioEADProva(Me, e1)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try


    End Sub

    ''' <summary>
    ''' Raises a separate event from the test send, with the second argument "REALE", so the two
    ''' sends never reach the same handler by accident.
    ''' </summary>
    Private Sub cmdInvioEADReale_Click(sender As Object, e As EventArgs) Handles cmdInvioEADReale.Click
        Try
            Dim e1 As New NTSEventArgs("EAD", "REALE")
            RaiseEvent EseguiInvioEADReale(Me, e1)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try


    End Sub

    ''' <summary>
    ''' The button is named for re-reading the client, but the event it raises is
    ''' EseguiEADAggiornaCliente and the second argument is "AGGCLIENTE". Host code must match on
    ''' those.
    ''' </summary>
    Private Sub cmdEADRileggiCliente_Click(sender As Object, e As EventArgs) Handles cmdEADRileggiCliente.Click
        Try
            Dim e1 As New NTSEventArgs("EAD", "AGGCLIENTE")
            RaiseEvent EseguiEADAggiornaCliente(Me, e1)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try


    End Sub

#End Region
End Class
