' Extends the delivery-note form it inherits with extra header fields, extra row-grid columns and
' three embedded pages: EAD, CMR and the empties page. InitControls configures captions, lengths,
' ranges and zooms. Bindcontrols maps every field, including those on the pages, to TESTA columns
' before the dcBoll and dcBollRighe bindings are added. Events raised by the EAD page go to
' InvioEAD, StampaEADRiserva or a confirmed re-read of the customer's EAD data. All of these read
' the document key (et_tipork, et_anno, et_serie, et_numdoc) from the first row of oCleBoll.dttET,
' so a header row must be loaded.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_STR

Partial Public Class FROVEBOLL
  Inherits FRMVEBOLL

#Region "Metodi"

  ''' <summary>
  ''' Runs the base setup first, then brackets the extra configuration between
  ''' InitControlsBeginEndInit(Me) and InitControlsBeginEndInit(Me, True). The closing call sits
  ''' after the Try, so it still runs when a configuration call throws and GestErr has handled the
  ''' error.
  ''' </summary>
  Public Overrides Sub InitControls()
    MyBase.InitControls()
    InitControlsBeginEndInit(Me)
    Try
      ' Text field limited to 30 characters. The zoom is attached through a cast to NTSTextBox,
      ' the same cast Bindcontrols uses for this control.
      edEt_codhhod.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790986, "Obbligo Deroga"), 30)
      CType(edEt_codhhod, NTSTextBox).NTSSetParamZoom("ZOOMTABHHOD")
      ' The checkbox stores "S" when checked and "N" when not. Unlike the other captions, this one
      ' is a literal and is not passed through oApp.Tr.
      ckEt_hhcommittente.NTSSetParam(oMenu, "Flag conto lavoro (telematico)", "S", "N")
      edEt_hhcontocommit.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129055174941790987, "Committente"), 3)
      edEt_hhnumerogiustificativo.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941798096, "Numero giustificativo"), 30)
      ' Integer field with format "0", width 4 and range 0 to 9999. The next two fields use the
      ' same settings.
      edEt_hhaggcontrop.NTSSetParam(oMenu, oApp.Tr(Me, 128365902169024000, "Aggiunta contropartita articolo"), "0", 4, 0, 9999)
      edEt_hhprogdis.NTSSetParam(oMenu, oApp.Tr(Me, 128365902169024001, "Distinta di carico"), "0", 4, 0, 9999)
      edEt_hhseqdis.NTSSetParam(oMenu, oApp.Tr(Me, 128365902169024002, "Distinta di carico sequenza"), "0", 4, 0, 9999)
      '------------------------------------------------------------------
      ' BOLLA
      '------------------------------------------------------------------
      cePageEAD.NTSSetParam(oMenu, "EAD", "BNVEBOLL", New CLE__CLDP)


      ' The handlers are added here, so the page's four commands reach the methods in the
      ' "Controls Evento PageEAD" region below. Each of those methods reports its own errors
      ' through GestErr.
      AddHandler cePageEAD.EseguiEADRiserva, AddressOf cePageEAD_EseguiEADRiserva
      AddHandler cePageEAD.EseguiInvioEADProva, AddressOf cePageEAD_EseguiInvioEADProva
      AddHandler cePageEAD.EseguiInvioEADReale, AddressOf cePageEAD_EseguiInvioEADReale
      AddHandler cePageEAD.EseguiEADAggiornaCliente, AddressOf cePageEAD_EseguiEADAggiornaCliente

      ' The CMR page gets an empty CLE__CLDP. The empties page instead gets oCleBoll in ctlPar1,
      ' so it works on the same document entity as this form.
      cePageCMR.NTSSetParam(oMenu, "CMR", "BNVEBOLL", New CLE__CLDP)
      Dim Par1 As New CLE__CLDP
      Par1.ctlPar1 = oCleBoll
      cePageVuoti.NTSSetParam(oMenu, "VUO", "BNVEBOLL", Par1)

      '------------------------------------------------------------------
      ' RIGHE DOCUMENTO
      '------------------------------------------------------------------
      '------------------------------------------------------------------
      ' COLONNE
      '------------------------------------------------------------------
      ec_codhhcn.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161457, "Cod. confezione"), "0", 4, 0, 9999)
      ' Numeric confection code, 0 to 9999, with the ZOOMTABHHCN lookup attached.
      ec_codhhcn.NTSSetParamZoom("ZOOMTABHHCN")
      ec_hhdescont.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921458, "Descr. confezione"))
      ' These row flags all use the "S"/"N" pair. Two of them (ec_hhstarmaf and ec_hhstarmcr)
      ' share the caption "Stampato su Reg.MAF".
      ec_hhdisbase.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631459, "Stampa distinta base"), "S", "N")
      ec_hhstarmaf.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631460, "Stampato su Reg.MAF"), "S", "N")
      ec_hhstarmaf2.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631461, "Stampato su Reg.MAF2"), "S", "N")
      ec_hhstarimb.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631462, "Stampato su Reg. imbott."), "S", "N")
      ec_hhstarfriz.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631463, "Stampato su Reg. frizzanti"), "S", "N")
      ec_hhstarspum.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631464, "Stampato su Reg. spumanti"), "S", "N")
      ec_hhstarmcr.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631465, "Stampato su Reg.MAF"), "S", "N")
      ' Quantity columns use the application quantity format oApp.FormatQta, width 8, range 0 to
      ' 999999.
      ec_hhcalo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161466, "Calo per imb."), oApp.FormatQta, 8, 0, 999999)
      ec_hhcapacita.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161467, "Capacità per imb."), oApp.FormatQta, 8, 0, 999999)
      ec_hhvasca.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161468, "Num. vasca"), "0", 4, 0, 9999)
      ec_hhvasca.NTSSetParamZoom("ZOOMTABHHVA")
      ec_hhcuvee.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921469, "Nr. partita"), 30)
      ec_hhnatcolli.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921470, "Natura colli"), 20)
      ec_hhmanip.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921471, "Manipolazione"), 20)
      ec_hhzonavit.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921472, "Zona vitivinicola"), 20)
      ec_hhparmcr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921473, "Nr. partita MCR"), 12)
      ' Four decimals in the range 0 to 100. For example, 0.995 is shown as "0.9950".
      ec_hhmassavol.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921474, "Massa volumica"), "##0.0000", 8, 0, 100)
      ec_hhstarvin.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048476271921475, "Stampato su Reg.Vinificazione"), "S", "N")
      ec_hhfltelematico.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048476271921476, "Inviato SIAN"), "S", "N")
      ec_hhelencovasi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476141161477, "Elenco vasche"), 100)
      ec_hhrifrigatpbf.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161478, "Indice prod. tel."), "0", 4, 0, 9999)

      ' The three alcohol grades take two decimals, 0 to 100. For example, 12.5 is shown as
      ' "12.50".
      ec_hhalcolpot.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921479, "Grado alcol pot."), "##0.00", 6, 0, 100)
      ec_hhalcoleff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921480, "Grado alcol eff."), "##0.00", 6, 0, 100)
      ec_hhalcoltot.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921481, "Grado alcol tot."), "##0.00", 6, 0, 100)
      ' One-character string column. Its xx_ prefix matches the other computed columns bound in
      ' this form.
      xx_hhcalcolotpbf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476141161482, "Calcolo"), 1)

    Catch ex As Exception
      GestErr(ex, Me)
    Finally
    End Try
    InitControlsBeginEndInit(Me, True)
  End Sub

  Public Overrides Sub InitControls_Corpo()
    MyBase.InitControls_Corpo()

    ' After the base grid setup, registers the backcolor_ec_riga column with the grid's
    ' back-colour handling.
    grvRighe.AddColumnBackColor("backcolor_ec_riga")
  End Sub

  Public Overrides Sub Bindcontrols()
    MyBase.Bindcontrols()

    ' The checkbox is bound through its NTSText text box, so the TESTA column receives the "S"/"N"
    ' values configured in InitControls.
    CType(ckEt_hhcommittente.NTSText, NTSTextBox).NTSDbField = "TESTA.et_hhcommittente"
    CType(edEt_codhhod, NTSTextBox).NTSDbField = "TESTA.et_codhhod"
    ' The labels are bound to xx_ columns next to their code fields. The label shows the
    ' description stored for the code entered in the edit beside it.
    lbXx_codhhod.NTSDbField = "TESTA.xx_codhhod"
    CType(edEt_hhcontocommit, NTSTextBox).NTSDbField = "TESTA.et_hhcontocommit"
    lbXx_hhcontocommit.NTSDbField = "TESTA.xx_hhcontocommit"
    CType(edEt_hhnumerogiustificativo, NTSTextBox).NTSDbField = "TESTA.et_hhnumerogiustificativo"
    CType(edEt_hhaggcontrop, NTSTextBox).NTSDbField = "TESTA.et_hhaggcontrop"
    CType(edEt_hhprogdis, NTSTextBox).NTSDbField = "TESTA.et_hhprogdis"
    CType(edEt_hhseqdis, NTSTextBox).NTSDbField = "TESTA.et_hhseqdis"

    'CMR
    CType(cePageCMR.edEt_hhda, NTSTextBox).NTSDbField = "TESTA.et_hhda"
    ' CMR page fields bind to columns of the same TESTA header row as the main form.
    CType(cePageCMR.edEt_hhdamezzo, NTSTextBox).NTSDbField = "TESTA.et_hhdamezzo"
    CType(cePageCMR.edEt_hhdatarga, NTSTextBox).NTSDbField = "TESTA.et_hhdatarga"
    CType(cePageCMR.edEt_hhdacond, NTSTextBox).NTSDbField = "TESTA.et_hhdacond"
    CType(cePageCMR.edEt_hhdaindir, NTSTextBox).NTSDbField = "TESTA.et_hhdaindir"
    CType(cePageCMR.edEt_hhcmrnumero, NTSTextBox).NTSDbField = "TESTA.et_hhcmrnumero"
    CType(cePageCMR.edEt_hhcmrmotrice, NTSTextBox).NTSDbField = "TESTA.et_hhcmrmotrice"
    CType(cePageCMR.edEt_hhcmrrimorchio, NTSTextBox).NTSDbField = "TESTA.et_hhcmrrimorchio"

    ' EAD page bindings also target TESTA. The combo boxes take NTSDbField directly, while the
    ' edit boxes need the NTSTextBox cast.
    CType(cePageEAD.edEt_hhdaa, NTSTextBox).NTSDbField = "TESTA.et_hhdaa"
    CType(cePageEAD.ckEt_hhstaracc.NTSText, NTSTextBox).NTSDbField = "TESTA.et_hhstaracc"
    CType(cePageEAD.edxx_hhdatfat, NTSTextBox).NTSDbField = "TESTA.xx_hhdatfat"
    CType(cePageEAD.edxx_hhnumeroarc, NTSTextBox).NTSDbField = "TESTA.xx_hhnumeroarc"
    CType(cePageEAD.edxx_hhnumfat, NTSTextBox).NTSDbField = "TESTA.xx_hhnumfat"
    cePageEAD.cbxx_hhumtrasporto.NTSDbField = "TESTA.xx_hhumtrasporto"
    CType(cePageEAD.edxx_hhduratatrasporto, NTSTextBox).NTSDbField = "TESTA.xx_hhduratatrasporto"
    cePageEAD.cbxx_hhresponsabile.NTSDbField = "TESTA.xx_hhresponsabile"
    cePageEAD.cbxx_hhtrasportomod.NTSDbField = "TESTA.xx_hhtrasportomod"
    CType(cePageEAD.edxx_hhtrasportopiva, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportopiva"
    CType(cePageEAD.edxx_hhtrasportodenominazione, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportodenominazione"
    CType(cePageEAD.edxx_hhtrasportoindirizzo, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportoindirizzo"
    CType(cePageEAD.edxx_hhtrasportoncivico, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportoncivico"
    CType(cePageEAD.edxx_hhtrasportocap, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportocap"
    CType(cePageEAD.edxx_hhtrasportocitta, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportocitta"
    cePageEAD.cbxx_hhtrasportolingua.NTSDbField = "TESTA.xx_hhtrasportolingua"
    cePageEAD.cbxx_hhtipologiaspeditore.NTSDbField = "TESTA.xx_hhtipologiaspeditore"
    cePageEAD.cbxx_hhtrasportounita.NTSDbField = "TESTA.xx_hhtrasportounita"
    CType(cePageEAD.edxx_hhtrasportotarga, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportotarga"
    cePageEAD.cbxx_hhesitospedizione.NTSDbField = "TESTA.xx_hhesitospedizione"
    CType(cePageEAD.edxx_hhdatachiusura, NTSTextBox).NTSDbField = "TESTA.xx_hhdatachiusura"
    CType(cePageEAD.edxx_hhtrasportoinfo, NTSTextBox).NTSDbField = "TESTA.xx_hhtrasportoinfo"
    cePageEAD.cbxx_hhtrasportoinfolingua.NTSDbField = "TESTA.xx_hhtrasportoinfolingua"
    ' Control names and column names differ here (edAn_hhaccisa binds to xx_hhaccisa). Go by the
    ' column string when tracing data.
    CType(cePageEAD.edAn_hhaccisa, NTSTextBox).NTSDbField = "TESTA.xx_hhaccisa"
    CType(cePageEAD.edAn_hhaccisa2, NTSTextBox).NTSDbField = "TESTA.xx_hhaccisa2"
    CType(cePageEAD.edDestinatarioDenominazione, NTSTextBox).NTSDbField = "TESTA.xx_hhdestdenominazione"
    CType(cePageEAD.edDestinatarioIndirizzo, NTSTextBox).NTSDbField = "TESTA.xx_hhdestindirizzo"
    CType(cePageEAD.edDestinatarioNumeroCivico, NTSTextBox).NTSDbField = "TESTA.xx_hhdestnumcivico"
    CType(cePageEAD.edDestinatarioCap, NTSTextBox).NTSDbField = "TESTA.xx_hhdestcap"
    CType(cePageEAD.edDestinatarioCitta, NTSTextBox).NTSDbField = "TESTA.xx_hhdestcitta"
    cePageEAD.cbDestinatarioLinguaDescrizioni.NTSDbField = "TESTA.xx_hhdestlingua"

    CType(cePageEAD.edLuogoDestinazioneDenominazione, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodestdenominazione"
    CType(cePageEAD.edLuogoDestinazioneIndirizzo, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodestindirizzo"
    CType(cePageEAD.edLuogoDestinazioneNumeroCivico, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodestnumcivico"
    CType(cePageEAD.edLuogoDestinazioneCap, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodestcap"
    CType(cePageEAD.edLuogoDestinazioneCitta, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodestcitta"
    cePageEAD.cbLuogoDestinazioneLinguaDescrizioni.NTSDbField = "TESTA.xx_hhluogodestlingua"

    ' Code and description pairs again: the edit holds xx_hhstatoaccisa and the label shows
    ' xx_hhdesstatoaccisa. The two state fields further down follow the same pattern.
    CType(cePageEAD.edAn_hhstatoaccisa, NTSTextBox).NTSDbField = "TESTA.xx_hhstatoaccisa"
    cePageEAD.lbXx_hhstatoaccisa.NTSDbField = "TESTA.xx_hhdesstatoaccisa"
    cePageEAD.cbAn_hhtipodestinazione.NTSDbField = "TESTA.xx_hhtipodestinazione"
    cePageEAD.cbAn_hhtipomessaggio.NTSDbField = "TESTA.xx_hhtipomessaggio"
    CType(cePageEAD.edAn_hhcertificatoesenzione, NTSTextBox).NTSDbField = "TESTA.xx_hhcertificatoesenzione"
    CType(cePageEAD.edAn_hhufficiodestinazione, NTSTextBox).NTSDbField = "TESTA.xx_hhufficiodestinazione"
    CType(cePageEAD.edDestinatarioStato, NTSTextBox).NTSDbField = "TESTA.xx_hhdeststato"
    cePageEAD.lbxx_DestinatarioStato.NTSDbField = "TESTA.xx_hhdesdeststato"
    CType(cePageEAD.edLuogoDestinazioneStato, NTSTextBox).NTSDbField = "TESTA.xx_hhluogodeststato"
    cePageEAD.lbxx_LuogoDestinazioneStato.NTSDbField = "TESTA.xx_hhdesluogodeststato"


    ' Binding is added only after every NTSDbField above is assigned, so all of those fields are
    ' set on the controls when dcBoll and dcBollRighe are attached.
    NTSFormAddDataBinding(dcBoll, Me)
    NTSFormAddDataBinding(dcBollRighe, Me)
  End Sub
#End Region


#Region " Controls Eventi "

  ''' <summary>
  ''' Each toggle of the committente flag calls ImpostaContoCommittente. Any error is shown through
  ''' GestErr rather than propagated.
  ''' </summary>
  Public Overridable Sub ckEt_hhcommittente_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckEt_hhcommittente.CheckedChanged
    Try
      ImpostaContoCommittente()
    Catch ex As Exception
      GestErr(ex, Me)
    Finally

    End Try
  End Sub

  ''' <summary>
  ''' After the base handling, these ten row columns are hidden on every entry into the grid, even
  ''' if something else made them visible in between.
  ''' </summary>
  Public Overrides Sub grRighe_Enter(ByVal sender As Object, ByVal e As EventArgs)
    MyBase.grRighe_Enter(sender, e)
    ec_hhstarmaf.Visible = False
    ec_hhstarmaf2.Visible = False
    ec_hhstarimb.Visible = False
    ec_hhstarfriz.Visible = False
    ec_hhstarspum.Visible = False
    ec_hhstarmcr.Visible = False
    ec_hhmanip.Visible = False
    ec_hhzonavit.Visible = False
    ec_hhparmcr.Visible = False
    ec_hhstarvin.Visible = False
  End Sub


#End Region


#Region " Controls Evento PageEAD"

  ''' <summary>
  ''' Thin wrapper: the print work is in StampaEADRiserva, and exceptions end in GestErr.
  ''' </summary>
  Private Sub cePageEAD_EseguiEADRiserva(sender As Object, ByRef e As NTSEventArgs)
    Try
      'usare come metodo di stampa il codice condiviso nella libirita
      StampaEADRiserva()
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' Test submission: InvioEAD(False) builds the request in "PROVA" mode and never saves an ARC
  ''' reference.
  ''' </summary>
  Private Sub cePageEAD_EseguiInvioEADProva(sender As Object, ByRef e As NTSEventArgs)
    Try
      InvioEAD(False)
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' Real submission: InvioEAD(True) uses "REALE" mode and may save the returned ARC reference.
  ''' </summary>
  Private Sub cePageEAD_EseguiInvioEADReale(sender As Object, ByRef e As NTSEventArgs)
    Try
      InvioEAD(True)
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
    End Try
  End Sub


  Private Sub cePageEAD_EseguiEADAggiornaCliente(sender As Object, ByRef e As NTSEventArgs)
    Try
      ' The question defaults to No, so only an explicit Yes re-reads the data. The message warns
      ' that no ARC number should be present.
      If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127940796626250418, String.Format("Rileggere i dati dell'EAD dall'anagrafica del cliente?{0}(Non deve essere presente il numero di ARC)", vbNewLine))) = DialogResult.Yes Then
        ' Passes the customer account et_conto as an integer, the current xx_hhnumeroarc, and the
        ' header row itself as the target of the re-read.
        oClfBoll.LeggiDatiEAD(CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_conto")), CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("xx_hhnumeroarc")), oCleBoll.dttET.Rows(0))
      End If
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
    End Try
  End Sub


  ''' <summary>
  ''' Order is fixed: validate EAD data, save the document, build cEad from the header key, prepare
  ''' and send, process the result, open the log if needed, and save the ARC reference when one
  ''' comes back. Each failed step exits early.
  ''' </summary>
  Public Overridable Sub InvioEAD(ByVal InvioReale As Boolean)
    Try
      ' A failed VerificaDatiEAD ends the method with no submission and nothing saved.
      If Not DirectCast(oCleBoll, CLFVEBOLL).VerificaDatiEAD Then Exit Sub
      ' cEad receives only the document key and the two database connections, not the in-memory
      ' row. The document must be saved first, and a failed save stops everything.
      If Me.Salva(True, False) = False Then Exit Sub
      ' IIf returns Object, hence the ToString. The mode string is "REALE" for a real send and
      ' "PROVA" otherwise.
      Dim EadPbf As New AcciseAuto.cEad(IIf(InvioReale, "REALE", "PROVA").ToString, CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_tipork")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_anno")), CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_serie")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_numdoc")), oApp.DbAp.Connect, oApp.Db.Connect)
      EadPbf.CodiceDitta = Me.DittaCorrente
      ' The second argument is False here but True in StampaEADRiserva. That flag is the only
      ' difference between their PreparaInviaFile calls.
      EadPbf.PreparaInviaFile(oClfBoll.PDB_TracciatoFase4EAD, False)
      ' The return message is handed to CLFVEBOLL.ElaboraEsito. When oCleBoll then reports
      ' LogError, its log file is opened in Notepad.
      DirectCast(oCleBoll, CLFVEBOLL).ElaboraEsito(EadPbf.MessaggioRitorno)
      If oCleBoll.LogError Then
        NTSProcessStart("notepad", oCleBoll.LogFileName)
      End If
      ' Saved only for real sends whose reply starts with "ARC:". Substring(4, 21) takes the 21
      ' characters after that 4-character prefix, so the reply must be at least 25 characters. A
      ' shorter one throws ArgumentOutOfRangeException, which is caught and reported by GestErr.
      If EadPbf.MessaggioRitorno.StartsWith("ARC:") AndAlso InvioReale Then
        DirectCast(oCleBoll, CLFVEBOLL).SalvaRifARC(CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_tipork")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_anno")), CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_serie")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_numdoc")), EadPbf.MessaggioRitorno.Substring(4, 21))
      End If
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
      ' Runs in Finally, so the cursor is reset on the early Exit Sub paths as well as after
      ' errors.
      Me.Cursor = Cursors.Default
    End Try
  End Sub


  ''' <summary>
  ''' Same validation and save as InvioEAD, but always in "PROVA" mode with the preparation flag
  ''' True. Nothing is sent and no ARC reference is saved; it prints the backup EAD instead.
  ''' </summary>
  Public Overridable Sub StampaEADRiserva()
    Try
      If Not DirectCast(oCleBoll, CLFVEBOLL).VerificaDatiEAD Then Exit Sub
      'usare come metodo di stampa il codice condiviso nella libirita
      If Me.Salva(True, False) = False Then Exit Sub
      Dim EadPbf As New AcciseAuto.cEad("PROVA", CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_tipork")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_anno")), CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_serie")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_numdoc")), oApp.DbAp.Connect, oApp.Db.Connect)
      EadPbf.CodiceDitta = Me.DittaCorrente
      EadPbf.PreparaInviaFile(oClfBoll.PDB_TracciatoFase4EAD, True)
      ' ImportoCauzioneCalcolato is read after PreparaInviaFile, so the print uses the guarantee
      ' amount computed during preparation.
      Stampa_AvviaEADRiserva(CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_tipork")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_anno")), CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0).Item("et_serie")), CLN__STD.NTSCInt(oCleBoll.dttET.Rows(0).Item("et_numdoc")), EadPbf.ImportoCauzioneCalcolato)
    Catch ex As Exception
      GestErr(ex, Me)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub
#End Region

End Class
