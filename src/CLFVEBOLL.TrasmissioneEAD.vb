' Builds the excise e-AD (IE815) XML for the current document and writes it to disk. The header
' row dttET.Rows(0) and the lookup tables that LeggiDatoEAD loads into PDB_dsEAD fill an IE815xml
' object section by section: sender, place of dispatch, consignee, place of delivery, transporter,
' customer and transport company. CaricaRigheEAD then adds the line data, and ScriviXML writes the
' file into the EAD folder under oApp.AscDir. The later sections read PDB_dsEAD tables by name, so
' all the lookups at the top must run first.
Imports System.IO
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Xml

Partial Public Class CLFVEBOLL
  Inherits CLEVEBOLL
  '
  ' *---------------------------------------------------------------------------
  ' * DataSets utilizzati nella Stampa classica
  ' *---------------------------------------------------------------------------
  ' -------------------------------------------------------------------------------------
  ' * Funzione  per creare il file XML dell'EAD
  ' -------------------------------------------------------------------------------------
  Public Overridable Function TrasmissioneEAD() As Boolean
    ' The result stays False unless ScriviXML is reached. Any exception, including a missing
    ' Rows(0) in a lookup table, goes to the Catch block and also leaves False.
    TrasmissioneEAD = False
    Try
      ' The EAD data it reads, looked up as VerificaDatiEAD and LeggiDatiEAD do: general excise data,
      ' the customer and its state, the DESTDIV rows of the document's destination and of the
      ' customer's EAD destination and place, the EAD destination's state.
      oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHDIBE", PDB_dsEAD, False, "tb_coddibe = 1", "tb_coddibe")
      ' The customer row is required: Rows(0) is read directly, and every later ANAGRA access also
      ' assumes one row.
      Dim drAna As DataRow = LeggiDatoEAD("ANAGRA", "ANAGRA", dttET.Rows(0)("et_conto")).Rows(0)
      LeggiDatoEAD("STATO", "TABSTAT", drAna("an_stato"))
      ' The document's own destination is used only as the second choice for the place of
      ' delivery.
      LeggiDatoEAD("DESTDIV", "DESTDIV", dttET.Rows(0)("et_coddest"))
      LeggiDatoEAD("LUOGODEST_EAD", "DESTDIV", drAna("an_hhluogodestead"))
      Dim dttDestEAD As DataTable = LeggiDatoEAD("DEST_EAD", "DESTDIV", drAna("an_hhdestinead"))
      ' A lookup of "" is made when the EAD destination did not resolve to exactly one row.
      ' STATO_DEST_EAD is read only in the branch where DEST_EAD has one row.
      LeggiDatoEAD("STATO_DEST_EAD", "TABSTAT", If(dttDestEAD.Rows.Count = 1, dttDestEAD.Rows(0)("dd_stato"), ""))
      Dim Dati815 As New IE815xml  ' Classe per gestire XML
      ' Dati815 is filled field by field from here on. Several later fields copy values set
      ' earlier, so the order of the sections matters.
      Dati815.EAD.NUMLOCALEDAA = CLN__STD.NTSCStr(dttET.Rows(0)("et_hhdaa")).Trim
      Dati815.EAD.NUMDOC = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhnumfat"))
      ' The series is appended only when it is non-empty after trimming. For example, number 123
      ' with series "A " gives NUMDOC "123/A".
      If CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhalffat")).Trim > "" Then
        Dati815.EAD.NUMDOC += "/" + CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhalffat")).Trim
      End If
      Dati815.EAD.DATADOC = CLN__STD.NTSCDate(dttET.Rows(0)("xx_hhdatfat"))
      '
      Dim dataOraPartenza As DateTime = CLN__STD.NTSCDate(dttET.Rows(0)("et_dtiniz"))
      ' et_oriniz holds the time as hours.minutes. The integer part is added as hours here.
      dataOraPartenza = dataOraPartenza.AddHours(Math.Floor(CLN__STD.NTSCDec(dttET.Rows(0)("et_oriniz"))))
      ' The fractional part is read as minutes, not as a fraction of an hour. For example, 14.30
      ' gives 14 hours plus (14.30 - 14) * 100 = 30 minutes, so 14:30.
      dataOraPartenza = dataOraPartenza.AddMinutes((CLN__STD.NTSCDec(dttET.Rows(0)("et_oriniz")) - Math.Floor(CLN__STD.NTSCDec(dttET.Rows(0)("et_oriniz")))) * 100)
      ' A departure that is not in the future is replaced, both date and time, with the current
      ' time plus 10 minutes.
      If dataOraPartenza <= DateTime.Now Then
        dataOraPartenza = DateTime.Now.AddMinutes(10)
      End If
      ' DATASPEDIZIONE keeps only the date part, while ORASPEDIZIONE gets the full DateTime.
      Dati815.EAD.DATASPEDIZIONE = dataOraPartenza.Date
      Dati815.EAD.ORASPEDIZIONE = dataOraPartenza
      '
      Dati815.EAD.RESPONSABILETRASP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhresponsabile")).Trim
      Dati815.EAD.UMTRASP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhumtrasporto")).Trim
      Dati815.EAD.DURATATRASP = CLN__STD.NTSCInt(dttET.Rows(0)("xx_hhduratatrasporto"))
      ' The guarantee type is passed through NTSCInt and then turned into text, so it is written
      ' as an integer string.
      Dati815.EAD.CODICETIPOGARANTI = CLN__STD.NTSCInt(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_tipologiagaranti")).ToString
      ' Spedizioniere........
      Dati815.EAD.SPED.TIPO = CLN__STD.NTSCInt(dttET.Rows(0)("xx_hhtipologiaspeditore")).ToString
      ' The sender and the place of dispatch both use the same tb_ufficiodoganale value.
      Dati815.EAD.SPED.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_codacc"))
      Dati815.EAD.SPED.CODICEUFFICIO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_ufficiodoganale"))
      Dati815.EAD.SPED.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_speditoredenominazione"))
      Dati815.EAD.SPED.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_speditoreindirizzo"))
      Dati815.EAD.SPED.NUMCIVICO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_speditorenumerocivico"))
      Dati815.EAD.SPED.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_speditorecap"))
      Dati815.EAD.SPED.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_speditorelocalita"))
      ' Luogo Spedizione.........
      Dati815.EAD.LUOGOSPED.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospedaccisa"))
      Dati815.EAD.LUOGOSPED.CODICEUFFICIO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_ufficiodoganale"))
      Dati815.EAD.LUOGOSPED.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospeddenominazione"))
      Dati815.EAD.LUOGOSPED.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospedindirizzo"))
      Dati815.EAD.LUOGOSPED.NUMCIVICO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospednumerocivico"))
      Dati815.EAD.LUOGOSPED.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospedcap"))
      Dati815.EAD.LUOGOSPED.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_luogospedlocalita"))
      ' CODICECLI is the integer form of et_conto. CLIENTE.CODICE later takes the string form of
      ' the same value.
      Dati815.EAD.CODICECLI = CLN__STD.NTSCInt(dttET.Rows(0)("et_conto"))
      ' TIPOMSG and DEST.TIPO are stored as strings, which is why the tests below compare them
      ' with "2", "5" and "8".
      Dati815.EAD.TIPOMSG = CLN__STD.NTSCInt(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhtipomessaggio")).ToString

      Dati815.EAD.DEST.TIPO = CLN__STD.NTSCInt(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhtipodestinazione")).ToString
      ' When the customer's EAD destination resolved to exactly one row, the consignee comes from
      ' that DESTDIV row. Otherwise it comes from the customer master data.
      If PDB_dsEAD.Tables("DEST_EAD").Rows.Count = 1 Then
        ' The consignee excise code is filled only when the destination type is neither 5 nor 8
        ' and the message type is not "2". Otherwise DEST.CODICE keeps whatever IE815xml holds by
        ' default.
        If Dati815.EAD.DEST.TIPO <> "5" AndAlso Dati815.EAD.DEST.TIPO <> "8" AndAlso Dati815.EAD.TIPOMSG <> "2" Then
          'in caso di 4 uffici 
          ' se uff not passati per scrittura 
          Dati815.EAD.DEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_hhaccisa"))
        End If
        ' The two name fields are joined with a space, so an empty second name leaves a trailing
        ' space.
        Dati815.EAD.DEST.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_nomdest")) + " " + CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_nomdest2"))
        Dati815.EAD.DEST.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_capdest"))
        Dati815.EAD.DEST.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_locdest"))
        ' Destination type 6 writes the member state code "EX" plus the destination office from
        ' the customer. Any other type takes the state code from a TABSTAT row.
        If CLN__STD.NTSCInt(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhtipodestinazione")) = 6 Then
          Dati815.EAD.DEST.CODICESTATOMEMBRO = "EX"
          Dati815.EAD.DEST.CODICEUFFICIO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhufficiodestinazione"))
        Else
          ' This branch reads the state of the EAD destination, so that state must resolve to a
          ' row in TABSTAT.
          Dati815.EAD.DEST.CODICESTATOMEMBRO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("STATO_DEST_EAD").Rows(0).Item("tb_siglacee"))
        End If
        Dati815.EAD.DEST.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DEST_EAD").Rows(0).Item("dd_inddest"))
        ' The house number is always "-" because the address is taken whole from the single
        ' address field.
        Dati815.EAD.DEST.NUMCIVICO = "-"
        Dati815.EAD.DEST.LINGUA = "it"   ' quella passata nel file all'aams
      Else

        ' This branch uses the same rules as above, but with the customer's own excise code, name,
        ' address and state (the STATO table loaded from an_stato).
        If Dati815.EAD.DEST.TIPO <> "5" AndAlso Dati815.EAD.DEST.TIPO <> "8" AndAlso Dati815.EAD.TIPOMSG <> "2" Then
          Dati815.EAD.DEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_hhaccisa"))
        End If
        Dati815.EAD.DEST.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_descr1")) + " " + CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_descr2"))
        Dati815.EAD.DEST.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_cap"))
        Dati815.EAD.DEST.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_citta"))
        If CLN__STD.NTSCInt(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhtipodestinazione")) = 6 Then
          Dati815.EAD.DEST.CODICESTATOMEMBRO = "EX"
          Dati815.EAD.DEST.CODICEUFFICIO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhufficiodestinazione"))
        Else
          Dati815.EAD.DEST.CODICESTATOMEMBRO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("STATO").Rows(0).Item("tb_siglacee"))
        End If
        Dati815.EAD.DEST.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_indir"))
        Dati815.EAD.DEST.NUMCIVICO = "-"
        Dati815.EAD.DEST.LINGUA = "it"   ' quella passata nel file all'aams

      End If
      ' Luogo Destinazione Merce........
      Select Case CLN__STD.NTSCInt(PDB_dsEAD.Tables("ANAGRA").Rows(0)("an_hhtipodestinazione"))
        ' The place of delivery is filled only for destination types 1, 4 and 5. For any other
        ' type LUOGODEST stays empty, and the customer deposit below falls back to the consignee
        ' data.
        Case 1, 4, 5
          ' The source is chosen in this priority: the customer's EAD place of delivery, then the
          ' document's destination, then the customer master data.
          If PDB_dsEAD.Tables("LUOGODEST_EAD").Rows.Count = 1 Then
            Dati815.EAD.LUOGODEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_hhaccisa"))
            Dati815.EAD.LUOGODEST.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_nomdest")) + " " + CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_nomdest2"))
            Dati815.EAD.LUOGODEST.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_capdest"))
            Dati815.EAD.LUOGODEST.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_locdest"))
            Dati815.EAD.LUOGODEST.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("LUOGODEST_EAD").Rows(0).Item("dd_inddest"))
            Dati815.EAD.LUOGODEST.NUMCIVICO = "-"
            Dati815.EAD.LUOGODEST.LINGUA = "it"   ' quella passata nel file all'aams
          ElseIf PDB_dsEAD.Tables("DESTDIV").Rows.Count = 1 Then
            Dati815.EAD.LUOGODEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_hhaccisa"))
            Dati815.EAD.LUOGODEST.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_nomdest")) + " " + CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_nomdest2"))
            Dati815.EAD.LUOGODEST.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_capdest"))
            Dati815.EAD.LUOGODEST.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_locdest"))
            Dati815.EAD.LUOGODEST.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("DESTDIV").Rows(0).Item("dd_inddest"))
            Dati815.EAD.LUOGODEST.NUMCIVICO = "-"
            Dati815.EAD.LUOGODEST.LINGUA = "it"   ' quella passata nel file all'aams
          Else
            ' The second excise code an_hhaccisa2 is preferred whenever it is non-empty. Otherwise
            ' an_hhaccisa is used.
            If CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_hhaccisa2")) > "" Then
              Dati815.EAD.LUOGODEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_hhaccisa2")) ' accisa
            Else
              Dati815.EAD.LUOGODEST.CODICE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_hhaccisa")) ' accisa
            End If

            Dati815.EAD.LUOGODEST.DENOMINAZIONE = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_descr1")) + " " + CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_descr2"))
            Dati815.EAD.LUOGODEST.CAP = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_cap"))
            Dati815.EAD.LUOGODEST.CITTA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_citta"))
            Dati815.EAD.LUOGODEST.INDIRIZZO = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_indir"))
            Dati815.EAD.LUOGODEST.NUMCIVICO = "-"
            Dati815.EAD.LUOGODEST.LINGUA = "it"   ' quella passata nel file all'aams
          End If
      End Select
      Dati815.EAD.CODICEMODALITATRASP = CLN__STD.NTSCInt(dttET.Rows(0)("xx_hhtrasportomod")).ToString
      ' The free-text transport information, with language "it", is sent only when the transport
      ' mode is 0.
      If CLN__STD.NTSCInt(dttET.Rows(0)("xx_hhtrasportomod")) = 0 Then
        Dati815.EAD.INFOAGGIUNTIVETRASP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportoinfo"))
        Dati815.EAD.LINGUAINFOAGGIUNTIVETRASP = "it"
      End If
      ' The transporter's CODICE holds its VAT number. AZIENDATRASPORTO copies these TRASPORTAT
      ' values below, so this block must come first.
      Dati815.EAD.TRASPORTAT.CODICE = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportopiva"))
      Dati815.EAD.TRASPORTAT.DENOMINAZIONE = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportodenominazione"))
      Dati815.EAD.TRASPORTAT.INDIRIZZO = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportoindirizzo"))
      Dati815.EAD.TRASPORTAT.NUMCIVICO = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportoncivico"))
      Dati815.EAD.TRASPORTAT.CAP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportocap"))
      Dati815.EAD.TRASPORTAT.CITTA = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportocitta"))
      Dati815.EAD.TRASPORTAT.LINGUA = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportolingua"))
      ' Exactly one transport-unit row is created per document, holding the unit type and plate
      ' from the header.
      Dim rigaIE815I As New IE815I
      Dati815.EAD.ElencoIE815I.Add(rigaIE815I)
      rigaIE815I.UNITATRASP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportounita"))
      rigaIE815I.INDENTIFUNITATRASP = CLN__STD.NTSCStr(dttET.Rows(0)("xx_hhtrasportotarga"))

      Dati815.EAD.CLIENTE.CODICE = CLN__STD.NTSCStr(dttET.Rows(0)("et_conto"))
      ' Only the VAT field is filled for the customer: CODICEFISCALE is left blank and an_codfis
      ' goes into PIVA.
      Dati815.EAD.CLIENTE.CODICEFISCALE = ""
      Dati815.EAD.CLIENTE.PIVA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_codfis"))
      Dati815.EAD.CLIENTE.DENOMINAZIONE = Dati815.EAD.DEST.DENOMINAZIONE  ' volutamente la stessa
      Dati815.EAD.CLIENTE.CAP = Dati815.EAD.DEST.CAP  ' volutamente la stessa
      Dati815.EAD.CLIENTE.CITTA = Dati815.EAD.DEST.CITTA  ' volutamente la stessa
      Dati815.EAD.CLIENTE.CODICE_T001 = Dati815.EAD.DEST.LINGUA   ' quella passata nel file all'aams
      Dati815.EAD.CLIENTE.CODICE_T015 = Dati815.EAD.DEST.TIPO
      Dati815.EAD.CLIENTE.INDIRIZZO = Dati815.EAD.DEST.INDIRIZZO
      Dati815.EAD.CLIENTE.NUMCIVICO = Dati815.EAD.DEST.NUMCIVICO
      ' The deposit takes the place of delivery whenever that got an excise code. Otherwise it
      ' copies the consignee. For example, type 6 never fills LUOGODEST, so it always uses the
      ' consignee.
      If Dati815.EAD.LUOGODEST.CODICE > "" Then
        Dati815.EAD.CLIENTE.DEPOSITO.CODICEACCISA = Dati815.EAD.LUOGODEST.CODICE
        Dati815.EAD.CLIENTE.DEPOSITO.CODICEFISCALE = ""
        Dati815.EAD.CLIENTE.DEPOSITO.PIVA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_codfis"))
        Dati815.EAD.CLIENTE.DEPOSITO.DENOMINAZIONE = Dati815.EAD.LUOGODEST.DENOMINAZIONE
        Dati815.EAD.CLIENTE.DEPOSITO.CAP = Dati815.EAD.LUOGODEST.CAP
        Dati815.EAD.CLIENTE.DEPOSITO.CITTA = Dati815.EAD.LUOGODEST.CITTA
        Dati815.EAD.CLIENTE.DEPOSITO.CODICE_T001 = Dati815.EAD.LUOGODEST.LINGUA  ' quella passata nel file all'aams
        ' In both branches the deposit's state code is the consignee's member state code, even
        ' when the address comes from the place of delivery.
        Dati815.EAD.CLIENTE.DEPOSITO.CODICE_TA06 = Dati815.EAD.DEST.CODICESTATOMEMBRO
        Dati815.EAD.CLIENTE.DEPOSITO.INDIRIZZO = Dati815.EAD.LUOGODEST.INDIRIZZO
        Dati815.EAD.CLIENTE.DEPOSITO.NUMCIVICO = Dati815.EAD.LUOGODEST.NUMCIVICO
      Else
        Dati815.EAD.CLIENTE.DEPOSITO.CODICEACCISA = Dati815.EAD.DEST.CODICE
        Dati815.EAD.CLIENTE.DEPOSITO.CODICEFISCALE = ""
        Dati815.EAD.CLIENTE.DEPOSITO.PIVA = CLN__STD.NTSCStr(PDB_dsEAD.Tables("ANAGRA").Rows(0).Item("an_codfis"))
        Dati815.EAD.CLIENTE.DEPOSITO.DENOMINAZIONE = Dati815.EAD.DEST.DENOMINAZIONE
        Dati815.EAD.CLIENTE.DEPOSITO.CAP = Dati815.EAD.DEST.CAP
        Dati815.EAD.CLIENTE.DEPOSITO.CITTA = Dati815.EAD.DEST.CITTA
        Dati815.EAD.CLIENTE.DEPOSITO.CODICE_T001 = Dati815.EAD.DEST.LINGUA  ' quella passata nel file all'aams
        Dati815.EAD.CLIENTE.DEPOSITO.CODICE_TA06 = Dati815.EAD.DEST.CODICESTATOMEMBRO
        Dati815.EAD.CLIENTE.DEPOSITO.INDIRIZZO = Dati815.EAD.DEST.INDIRIZZO
        Dati815.EAD.CLIENTE.DEPOSITO.NUMCIVICO = Dati815.EAD.DEST.NUMCIVICO
      End If
      '
      Dati815.EAD.AZIENDATRASPORTO.CODICE = CLN__STD.NTSCStr(dttET.Rows(0)("et_vettor"))
      Dati815.EAD.AZIENDATRASPORTO.CODICEFISCALE = ""
      Dati815.EAD.AZIENDATRASPORTO.PIVA = Dati815.EAD.TRASPORTAT.CODICE
      Dati815.EAD.AZIENDATRASPORTO.DENOMINAZIONE = Dati815.EAD.TRASPORTAT.DENOMINAZIONE
      Dati815.EAD.AZIENDATRASPORTO.CAP = Dati815.EAD.TRASPORTAT.CAP
      Dati815.EAD.AZIENDATRASPORTO.CITTA = Dati815.EAD.TRASPORTAT.CITTA
      Dati815.EAD.AZIENDATRASPORTO.CODICE_T001 = Dati815.EAD.TRASPORTAT.LINGUA   ' quella passata nel file all'aams  
      Dati815.EAD.AZIENDATRASPORTO.INDIRIZZO = Dati815.EAD.TRASPORTAT.INDIRIZZO
      Dati815.EAD.AZIENDATRASPORTO.NUMCIVICO = Dati815.EAD.TRASPORTAT.NUMCIVICO
      ' The transport company's deposit uses fixed values: excise code "-", state "IT" and
      ' CODICE_TA22 "2". Its address mirrors the transporter's.
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CODICEACCISA = "-"
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CODICEFISCALE = ""
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.PIVA = Dati815.EAD.TRASPORTAT.CODICE
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.DENOMINAZIONE = Dati815.EAD.TRASPORTAT.DENOMINAZIONE
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CAP = Dati815.EAD.TRASPORTAT.CAP
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CITTA = Dati815.EAD.TRASPORTAT.CITTA
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CODICE_T001 = Dati815.EAD.TRASPORTAT.LINGUA   ' quella passata nel file all'aams
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CODICE_TA06 = "IT"
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.CODICE_TA22 = "2"
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.INDIRIZZO = Dati815.EAD.TRASPORTAT.INDIRIZZO
      Dati815.EAD.AZIENDATRASPORTO.DEPOSITO.NUMCIVICO = Dati815.EAD.TRASPORTAT.NUMCIVICO
      '
      ' Dati righe
      '
      CaricaRigheEAD(Dati815)
      Dim LocXDir As String    ' directory del file
      ' Files go to an EAD subfolder of oApp.AscDir. CreateDirectory also creates any missing
      ' parent folders.
      LocXDir = Path.Combine(oApp.AscDir, "EAD")
      If Directory.Exists(LocXDir) = False Then
        Directory.CreateDirectory(LocXDir)
      End If
      ' The function returns whatever ScriviXML reports.
      TrasmissioneEAD = Dati815.ScriviXML(LocXDir)

    Catch ex As Exception
      ' After GestErr handles the error, the function falls through with the False set at the
      ' start.
      CLN__STD.GestErr(ex, Me, "")
    End Try
  End Function

  ''' <summary>The row of code oCodice in strTabella (a DESTDIV row of the document's customer) as table strNome of PDB_dsEAD.</summary>
  Private Function LeggiDatoEAD(ByVal strNome As String, ByVal strTabella As String, ByVal oCodice As Object) As DataTable
    ' dtt starts as Nothing, and the following lines rely on ValCodiceDb having assigned it a
    ' table.
    Dim dtt As DataTable = Nothing
    ' The code is read as a string. The flag passed is "S" only for TABSTAT and "N" for every
    ' other table. The document's customer et_conto is passed for every lookup, including the
    ' state tables.
    oCldDocu.ValCodiceDb(CLN__STD.NTSCStr(oCodice), strDittaCorrente, strTabella, If(strTabella = "TABSTAT", "S", "N"), "", dtt, CLN__STD.NTSCStr(dttET.Rows(0)("et_conto")))
    dtt.TableName = strNome
    ' Any table left from an earlier call under the same name is removed first, because adding a
    ' second table with the same name to a DataSet throws. A repeated transmission therefore
    ' always sees fresh lookup data.
    If PDB_dsEAD.Tables.Contains(strNome) Then PDB_dsEAD.Tables.Remove(strNome)
    PDB_dsEAD.Tables.Add(dtt)
    ' The returned table is the one now stored in PDB_dsEAD, so callers may read it directly or
    ' look it up by name.
    Return dtt
  End Function

End Class
