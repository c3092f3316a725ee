' The EAD page's buttons (check, draft number, send in test and real mode, ARC
' stored, reserve copy printed) and the IE815 XML of CLFVEBOLL.TrasmissioneEAD.
Imports System.IO
Imports System.Xml

Public Class EadTest
  Private ReadOnly amb As New Ambiente
  Private ReadOnly frm As FROVEBOLL

  Public Sub New()
    ' Row 1 of the general data carries the shipper's excise codes; customer 1001 names
    ' destination 2, in Germany, as its EAD destination, and VINO1 is a 0.75 bottle with litres as
    ' its second unit, grade 12.5 and CPA W200.
    amb.Esegui("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_codddtem, tb_codacc, tb_ufficiodoganale, tb_tipologiagaranti, tb_tipoimballaggio, tb_speditoredenominazione, tb_speditorelocalita, tb_luogospedaccisa)
        VALUES ('PROVA', 1, 5, 'IT00VRA00001X', 'IT0VRA', 1, 'BO', 'Cantina Prova', 'Verona', 'IT00VRA00009Z');
      INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES ('PROVA', 5, 'DDT vini');
      INSERT INTO anagra (codditt, an_conto, an_descr1, an_indir, an_cap, an_citta, an_stato, an_codfis, an_hhtipodestinazione, an_hhtipomessaggio, an_hhaccisa, an_hhdestinead)
        VALUES ('PROVA', 1001, 'Enoteca Rossi', 'Via Roma 1', '37100', 'Verona', 'I', '01234567890', 1, 1, 'IT00VRB00002Y', 2);
      INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_inddest, dd_capdest, dd_locdest, dd_stato, dd_hhaccisa)
        VALUES ('PROVA', 1001, 2, 'Deposito Rossi', 'Via Po 9', '10100', 'Torino', 'D', 'IT00TOB00003W');
      INSERT INTO tabstat (tb_codstat, tb_desstat, tb_siglacee) VALUES ('I', 'Italia', 'IT'), ('D', 'Germania', 'DE');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_unmis2, ar_conver, ar_codnomc, ar_pesolor, ar_hhcodcategoria, ar_hhcpa, ar_hhgradalc)
        VALUES ('PROVA', 'VINO1', 'Valpolicella 0,75', 'BT', 'LT', 0.75, '2204.21', 1.3, '1', 'W200', 12.5);")
    frm = amb.ApriBolla()
  End Sub

  ''' <summary>A new delivery note of customer 1001 with a row of wine and the transport data.</summary>
  Private Sub BollaEAD()
    frm.cbTipoDoc.SelectedValue = "B"
    frm.tlbNuovo.PerformClick()
    frm.edEt_conto.NTSTextDB = "1001"
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    ' Shipping starts tomorrow; a start date in the past is refused.
    dr("et_dtiniz") = Today.AddDays(1)
    dr("et_oriniz") = 8.3D
    ' The transport fields are written straight into the header row, with no controls involved.
    For Each kv In New Dictionary(Of String, Object) From {{"xx_hhtrasportodenominazione", "Trasporti Bianchi"}, {"xx_hhtrasportoindirizzo", "Via Mare 3"}, {"xx_hhtrasportocitta", "Verona"},
        {"xx_hhtrasportocap", "37100"}, {"xx_hhtrasportotarga", "AB123CD"}, {"xx_hhtrasportolingua", "it"}, {"xx_hhduratatrasporto", 2}, {"xx_hhresponsabile", 1},
        {"xx_hhtipologiaspeditore", 1}, {"xx_hhtrasportounita", 3}}
      dr(kv.Key) = kv.Value
    Next
    frm.grvRighe.NTSNuovo("")
    frm.grvRighe.FocusedColumn = frm.ec_codart
    frm.grvRighe.SetFocusedValue("VINO1")
    frm.grvRighe.FocusedColumn = frm.ec_quant
    frm.grvRighe.SetFocusedValue(12)
  End Sub

  Private Function Log(Optional ByVal f As FROVEBOLL = Nothing) As String
    ' Each send writes its result to the business object's log file, which is read back here.
    Return File.ReadAllText(If(f, frm).oCleBoll.LogFileName)
  End Function

  ''' <summary>The saved note 1 opened in a new BNVEBOLL.</summary>
  Private Function Riapri() As FROVEBOLL
    Dim frm2 As FROVEBOLL = amb.ApriBolla()
    frm2.cbTipoDoc.SelectedValue = "B"
    ' Number 1 is the first note saved in a fresh database.
    frm2.edNumDoc.Text = "1"
    frm2.tlbApri.PerformClick()
    Return frm2
  End Function

  <Fact>
  Public Sub InvioProvaERealeRegistraLaRispostaEMemorizzaLARC()
    BollaEAD()
    frm.grvRighe.NTSNuovo("")
    frm.grvRighe.FocusedColumn = frm.ec_codart
    frm.grvRighe.SetFocusedValue("VINO1")
    frm.grvRighe.FocusedColumn = frm.ec_quant
    frm.grvRighe.SetFocusedValue(6)
    ' The test send saves the note and stores draft number 1 for the current year in tm_hhdaa, but
    ' assigns no ARC.
    frm.cePageEAD.cmdInvioEADProva.PerformClick()
    Assert.Equal("1/" & Today.ToString("yy"), amb.Valore("SELECT tm_hhdaa FROM testmag WHERE tm_tipork = 'B' AND tm_numdoc = 1"))
    Assert.Contains("Esito prova: documento B/" & Today.Year & "//1, draft 1/" & Today.ToString("yy") & ", 2 record", Log())
    Assert.Equal("", amb.Valore("SELECT tm_hhnumeroarc FROM testhhdaa"))
    ' The only messages are the log being opened.
    Assert.All(amb.oApp.Messaggi, Sub(m) Assert.StartsWith("NTSProcessStart: notepad ", m))

    ' the note opened again, its second row's grade cleared: saved before the real send
    Dim frm2 As FROVEBOLL = Riapri()
    ' A cleared grade on the second wine row is refused as field 18 of record 3, and no ARC is
    ' stored.
    frm2.oCleBoll.dttEC.Rows(1)("ec_hhalcoleff") = 0
    frm2.cePageEAD.cmdInvioEADReale.PerformClick()
    Assert.Contains("Progressivo record: 3, Tipo record: C, Campo: 18, Errore: 2", Log(frm2))
    Assert.Equal("", amb.Valore("SELECT tm_hhnumeroarc FROM testhhdaa"))

    frm2.oCleBoll.dttEC.Rows(1)("ec_hhalcoleff") = 12.5D
    frm2.cePageEAD.cmdInvioEADReale.PerformClick()
    ' The expected ARC begins with the current year's two digits.
    Dim strARC As String = Today.ToString("yy") & "ITB0000000001000001"
    Assert.Contains("Numero ARC assegnato alla spedizione: " & strARC, Log(frm2))
    ' The reserve copy printed after the send keeps the ARC stored.
    frm2.cePageEAD.cmdEADRiserva.PerformClick()
    Assert.Equal(strARC, amb.Valore("SELECT tm_hhnumeroarc FROM testhhdaa"))
    Assert.Equal(Today, amb.Valore("SELECT tm_hhdataemissione FROM testhhdaa"))
    Assert.Equal(strARC, Riapri().cePageEAD.edxx_hhnumeroarc.Text)
  End Sub

  <Fact>
  Public Sub RifiutiDelControlloERispostaConErrori()
    ' No parameters row has code 1 any more, and shipping starts yesterday: both are reported,
    ' nothing is saved and the DAA stays " ".
    amb.Esegui("UPDATE tabhhdibe SET tb_coddibe = 2")
    BollaEAD()
    frm.oCleBoll.dttET.Rows(0)("et_dtiniz") = Today.AddDays(-1)
    frm.cePageEAD.cmdInvioEADReale.PerformClick()
    Assert.Equal({"Parametri accise non presenti in tabella dati generali. Non è possibile generare il documento EAD.",
                  "Data/ora di inizio spedizione non corretta. Non è possibile generare il documento EAD."}, amb.oApp.Messaggi)
    Assert.Equal(0L, CLng(amb.Valore("SELECT count(*) FROM testmag")))
    Assert.Equal(" ", frm.oCleBoll.dttET.Rows(0)("et_hhdaa"))

    amb.oApp.Messaggi.Clear()
    ' The parameters are found again, but with an empty excise code, which the answer refuses as
    ' field 2 of record 2; the only message is the log being opened.
    amb.Esegui("UPDATE tabhhdibe SET tb_coddibe = 1, tb_codacc = ''")
    frm.oCleBoll.dttET.Rows(0)("et_dtiniz") = Today.AddDays(1)
    frm.cePageEAD.cmdInvioEADReale.PerformClick()
    Assert.Contains("Progressivo record: 2, Tipo record: C, Campo: 2, Errore: 2 -> Movimento: 1 Campo: Codice accisa del soggetto obbligato Errore: (Scarto) Campo obbligatorio assente", Log())
    Assert.Equal({"NTSProcessStart: notepad " & frm.oCleBoll.LogFileName}, amb.oApp.Messaggi)
    Assert.Equal("", amb.Valore("SELECT tm_hhnumeroarc FROM testhhdaa"))
  End Sub

  <Fact>
  Public Sub EADRiservaStampaLaCopiaDelDocumento()
    BollaEAD()
    ' The deposit 3.5 reaches the print formatted with N2 in the current culture.
    frm.oCleBoll.dttET.Rows(0)("et_bolli") = 3.5D
    frm.cePageEAD.cmdEADRiserva.PerformClick()
    Dim strStampa As String = File.ReadAllText(Directory.GetFiles(amb.oApp.RptDir, "BS15EAD_riserva_*.txt").Single)
    ' The selection takes this note's key, and only articles with CPA W200 or W300.
    Assert.Contains("Selezione: {MOVMAG.codditt} = 'PROVA' AND {MOVMAG.mm_stasino} <> 'N' AND ({ARTICO.ar_hhcpa} = 'W200' OR {ARTICO.ar_hhcpa} = 'W300') AND {MOVMAG.mm_tipork} = 'B' AND {MOVMAG.mm_anno} = " & Today.Year & " AND {MOVMAG.mm_serie} = ' ' AND {MOVMAG.mm_numdoc} = 1", strStampa)
    Assert.Contains("Formula: NTSSTAMPAFIRMA = 'N'", strStampa)
    Assert.Contains("Formula: IMPORTOCAUZIONE = " & String.Format("'{0:N2}'", 3.5D), strStampa)
    Assert.Contains("Formula: ELENCOUMSCATOLE = ''", strStampa)
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub TrasmissioneEADScriveLIE815()
    amb.Esegui("INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_hhaccisa) VALUES ('PROVA', 1001, 3, 'Magazzino Rossi', 'IT00VRB00004V');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES ('PROVA', 'TAPPO', 'Tappo', 'PZ')")
    BollaEAD()
    ' Destination 3 supplies only the place code; the addressee's code, name and state come from
    ' destination 2, the customer's EAD destination.
    frm.oCleBoll.dttET.Rows(0)("et_coddest") = 3
    ' The DAA "7/26" gives the file name: the shipper's excise code and the DAA, with "_" in place
    ' of "/".
    frm.oCleBoll.dttET.Rows(0)("et_hhdaa") = "7/26"
    ' 1200 bottles of 0.75 give the 900 litres of QUANTITA, and 1200 is also the number of
    ' packages.
    frm.oCleBoll.dttEC.Rows(0)("ec_quant") = 1200
    Assert.True(frm.Salva(False, False))
    ' The TAPPO row is added straight in the database; it has no excise data and yields no IE815C.
    amb.Esegui("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant) VALUES ('PROVA', 'B', " & Today.Year & ", ' ', 1, 2, 'TAPPO', 5)")
    Dim frm2 As FROVEBOLL = Riapri()
    Assert.Equal(2, frm2.oCleBoll.dttEC.Rows.Count)
    Assert.True(CType(frm2.oCleBoll, CLFVEBOLL).TrasmissioneEAD())
    Dim xml As New XmlDocument
    xml.Load(Path.Combine(amb.oApp.AscDir, "EAD", "IT00VRA00001X_7_26"))
    Dim a As XmlElement = CType(xml.SelectSingleNode("/ROOT/IE815A"), XmlElement)
    For Each kv In New Dictionary(Of String, String) From {{"NUMLOCALEDAA", "7/26"}, {"CODICESPED", "IT00VRA00001X"}, {"DENOMINAZIONESPED", "Cantina Prova"}, {"CODICELUOGOSPED", "IT00VRA00009Z"},
        {"TIPODEST", "1"}, {"CODICEDEST", "IT00TOB00003W"}, {"DENOMINAZIONEDEST", "Deposito Rossi "}, {"CODICESTATOMEMBRODEST", "DE"}, {"CODICELUOGODEST", "IT00VRB00004V"}}
      Assert.Equal(kv.Value, a.GetAttribute(kv.Key))
    Next
    ' PIVA comes from an_codfis.
    Assert.Equal("01234567890", CType(a.SelectSingleNode("CLIENTE"), XmlElement).GetAttribute("PIVA"))
    Dim c As XmlElement = CType(a.SelectSingleNode("IE815C"), XmlElement)
    Assert.Single(a.SelectNodes("IE815C"))
    ' NC is the nomenclature code 2204.21 without the dot.
    For Each kv In New Dictionary(Of String, String) From {{"CODICEART", "VINO1"}, {"CPA", "W200"}, {"NC", "220421"}, {"QUANTITA", "900"}, {"GRADOALCOLICO", "12.5"}, {"CAPACITA", "0.75"}}
      Assert.Equal(kv.Value, c.GetAttribute(kv.Key))
    Next
    Assert.Equal("1200", CType(c.SelectSingleNode("IE815M"), XmlElement).GetAttribute("NUMIMBALLAGGI"))
  End Sub
End Class
