' Turns a multi-line return message into readable log entries and translates numeric error codes
' into text. ElaboraEsito opens the log with LogStart and writes every line of the message through
' LogWrite. Along the way it recognises four shapes of line and enriches or reshapes them: lines
' ending in "A", "ARC:" lines, "Violazione regola" lines and "Progressivo record:" lines. For the
' last shape it looks up field descriptions in two fixed tables and calls TraduceErrore for the
' error text. LogWrite and LogStop run only after LogStart has returned True, and any exception is
' passed to GestErr.
Imports System.IO
Imports System.Data.OleDb
Imports SytaVan.CLN__STD

Partial Public Class CLFVEBOLL
	Inherits CLEVEBOLL

	''' <summary>
	''' MessaggioRitorno is treated as CRLF-separated lines. Each line is checked in a fixed order,
	''' and the checks act on the text left by the earlier ones, so one line can be changed by more
	''' than one of them. Nothing is returned; all output goes to the log. If LogStart returns
	''' False, nothing is written and LogStop is not called.
	''' </summary>
	Public Overridable Sub ElaboraEsito(ByVal MessaggioRitorno As String)

		Try
			' The whole body runs only when LogStart reports True. This keeps every LogWrite and
			' the closing LogStop inside a log that is open.
			If LogStart("BNVEBOLL", oApp.Tr(Me, 130367803161777330, "Gestione documenti di magazzino") & vbCrLf) Then

				' A Nothing, empty or whitespace-only message skips the loop entirely, but LogStop
				' below still runs, so the log is opened and closed with only its heading.
				If Not String.IsNullOrWhiteSpace(MessaggioRitorno) Then
					' The split uses only the two-character CRLF as separator, and
					' StringSplitOptions.None keeps empty entries. Lines separated by a bare LF
					' stay joined in one entry. The empty entries produced by blank lines or a
					' trailing CRLF are filtered out just before writing.
					Dim Righe As String() = MessaggioRitorno.Split(New String() {vbCrLf}, StringSplitOptions.None)
					For i = 0 To Righe.Length - 1
						Dim Riga As String = Righe(i)
						' The trailing "A" check is ordinal and so case-sensitive. The line is
						' then split on single spaces, so two spaces in a row create an empty
						' token and change the count.
						If Riga.EndsWith("A", System.StringComparison.Ordinal) Then
							Dim RigaOK As String() = Riga.Split(New Char() {" "c})
							' Only a line that yields exactly 10 space-separated tokens is
							' annotated. Token 0 gives the row and token 5 gives the field. For
							' example, "7 a b c d 3.2 f g h A" becomes that text plus " ->
							' Tracciato errato. Riga: 7 Campo: 3.2".
							If RigaOK.Length = 10 Then
								Riga += " -> Tracciato errato. Riga: "
								If IsNumeric(RigaOK(0)) Then
									' CInt turns the numeric token into an integer before
									' appending, so leading zeros are dropped, e.g. "007" is
									' written as 7.
									Riga += CInt(RigaOK(0)) & " "
								End If
								' Split always returns at least one element, so index 0 always
								' exists. Only the part before the first dot must be numeric, but
								' the whole token, dot included, is appended.
								If IsNumeric(RigaOK(5).Split(New Char() {"."c})(0)) Then
									Riga += "Campo: " & RigaOK(5)
								End If
							End If
						End If
						' The text after the four-character "ARC:" prefix is logged immediately
						' with False as the second argument. The line is then replaced by a dashed
						' separator, which contains neither of the later patterns and is written
						' at the end of the loop.
						If Riga.StartsWith("ARC:") Then
							LogWrite("Numero ARC assegnato alla spedizione: " & Riga.Substring(4), False)
							Riga = "----------------------------------"
						End If
						' The line is written in two pieces. First comes the text before
						' "Violazione regola", then an arrow followed by the phrase and the rest.
						' If the phrase starts the line, the first LogWrite receives an empty
						' string.
						If Riga.Contains("Violazione regola") Then
							LogWrite(Riga.Substring(0, Riga.IndexOf("Violazione regola")), True)
							Riga = "----------------> " & Riga.Substring(Riga.IndexOf("Violazione regola"))
						End If
						' The expected form is four comma-separated parts, each with a label, a
						' colon and a value: record number, record type, field number and error
						' code. For example, "Progressivo record: 5, Tipo: C, Campo: 12, Errore:
						' 3" becomes that text plus " -> Movimento: 4 Campo: Quantità In
						' chilogrammi Errore: (Scarto) Valore del campo errato".
						If Riga.Contains("Progressivo record:") Then
							Dim RigaOK As String() = Riga.Split(New Char() {","c})
							' A line with any other number of comma parts is logged unchanged.
							' Each part is later split on ":" and its element 1 is read. A part
							' without a colon therefore raises an exception that ends the whole
							' loop through the Catch, and the remaining lines are not written.
							If RigaOK.Length = 4 Then
								Riga += " -> "
								' The record type part chooses the label. Any part containing ":
								' C" is a movement, and everything else, not only ": F", is
								' labelled as a guarantee.
								If RigaOK(1).Contains(": C") Then
									Riga += "Movimento: "
								Else
									Riga += "Garanzia: "
                                End If
                                ' The reported record number is written reduced by one, e.g.
                                ' "Progressivo record: 5" gives "Movimento: 4". A non-numeric
                                ' value appends nothing, not even the trailing space.
                                If IsNumeric(RigaOK(0).Split(New Char() {":"c})(1)) Then
                                    Riga += CInt(RigaOK(0).Split(New Char() {":"c})(1)) - 1 & " "
                                End If
								' The field number picks a description from the table that matches
								' the record type. A number with no Case appends "Campo: "
								' followed by nothing.
								If IsNumeric(RigaOK(2).Split(New Char() {":"c})(1)) Then
									Riga += "Campo: "
									' The movement table covers field positions 1 to 35. The
									' column headings in the comment row below describe the layout
									' columns that sit beside each Case.
									If RigaOK(1).Contains(": C") Then
										'            CAMPI MOV.    Num    LA     LU	Obbl.	MC	DP	Descrizione
										Select Case CInt(RigaOK(2).Split(New Char() {":"c})(1))
											' Each Case appends only the text of the Description
											' column. The other columns in the trailing comments
											' do not affect the output.
											Case 1	 '     1	 -1	 C1	 1		 64	X	 40	 	Valore fisso ALCOAV
												Riga += "Valore fisso ALCOAV"
											Case 2	 '     2	 -	 C2	 1		 64	X	 40	 	Codice accisa del soggetto obbligato
												Riga += "Codice accisa del soggetto obbligato"
											Case 3	 '     3	 -	 C3	 1		 	X	  8	 	Data della movimentazione o del rientro della terza copia
												Riga += "Data della movimentazione o del rientro della terza copia"
											Case 4	 '     4	 -	 C4	 1		   	X	  4	 	Tipo record
												Riga += "Tipo record"
											Case 5	 '     5	 -	 C5	 1		   	X	  6	 	Tipo richiesta
												Riga += "Tipo richiesta"
											Case 6	 '     6 	 -	 C6  1		64	X	 40	 	Identificativo registro: Tipo registro
												Riga += "Identificativo registro: Tipo registro"
											Case 7	 '     7	 -	 C7  1		   	X	  4	 	Identificativo registro: Codice Ufficio
												Riga += "Identificativo registro: Codice Ufficio"
											Case 8	 '     8	 - 	 C8  1		   	X	  4	 	Identificativo registro: Anno protocollo
												Riga += "Identificativo registro: Anno protocollo"
											Case 9	 '     9 	 - 	 C9  1		   	X	  6	 	Identificativo registro: Numero protocollo
												Riga += "Identificativo registro: Numero protocollo"
											Case 10	 '    10	 - 	 C10 1		   	X	  7	 	Identificativo registro: Numero progressivo record
												Riga += "Identificativo registro: Numero progressivo record"
											Case 11	 '    11  1   C11 1		107	X	  3	 	Codice prodotto
												Riga += "Codice prodotto"
											Case 12	 '    12  2	 C12 1      64        17      107   X   17     Quantità In chilogrammi
												Riga += "Quantità In chilogrammi"
											Case 13	 '    13  3	 C13 1      64        17      107         17     Quantità In litri anidri
												Riga += "Quantità In litri anidri"
											Case 14	 '    14  4   C14 1      64        17      107         17     Quantità In litri idrati
												Riga += "Quantità In litri idrati"
											' Positions 15, 16, 17, 25 and 31 all map to the same
											' text, so the log cannot tell them apart by
											' description alone.
											Case 15	 '    15  5   C15 1      64        17      107             Campo obbligatoriamente assente
												Riga += "Campo obbligatoriamente assente"
											Case 16	 '    16  6   C16 1      64        17      107             Campo obbligatoriamente assente 
												Riga += "Campo obbligatoriamente assente"
											Case 17  '    17  7   C17 1      64        17      107             Campo obbligatoriamente assente 
												Riga += "Campo obbligatoriamente assente"
											Case 18  '    18  8	 C18 1		 40		   	  5	 	Grado alcolico
												Riga += "Grado alcolico"
											Case 19  '    19  9	 C19 1		104	X  	  8	X	Tipo stoccaggio
												Riga += "Tipo stoccaggio"
											Case 20  '    20  10  C20 1		104	X	 40	 	Volume nominale confezioni
												Riga += "Volume nominale confezioni"
											Case 21  '    21	 11	 C21 1		104	X	 40	 	Numero delle confezioni
												Riga += "Numero delle confezioni"
											Case 22	 '    22  12	 C22 1		107	X	  2	 	Tipo documento
												Riga += "Tipo documento"
											Case 23	 '    23	 13	 C23 1		 64	X	 -1	 	Numero documento
												Riga += "Numero documento"
											Case 24	 '    24	 14	 C24 1		 	X	  8	 	Data emissione documento/convalida
												Riga += "Data emissione documento/convalida"
											Case 25	 '    25	 15	 C25 1		 	   		Campo obbligatoriamente assente
												Riga += "Campo obbligatoriamente assente"
											Case 26	 '    26	 16	 C26 1		 40		  120	X   	Provenienza / destinazione della merce (sigla paese comunitario) 
												Riga += "Provenienza / destinazione della merce (sigla paese comunitario)"
											Case 27	 '    27	 17	 C27 1		 64	X	 40	 	Mittente / Destinatario del prodotto.  
												Riga += "Mittente / Destinatario del prodotto."
											Case 28	 '    28	 18 C28 1		104	X	  8	X	Tipo movimentazione
												Riga += "Tipo movimentazione"
											Case 29	 '    29	 19	 C29 1		104	X	  8 X	Causale di movimentazione 
												Riga += "Causale di movimentazione"
											Case 30	 '    30 	 20	 C30 1		64		  15	 	Valore fisso 002 (accisa sospesa)
												Riga += "Valore fisso 002 (accisa sospesa)"
											Case 31	 '    31	 21	 C31 1		 64				Campo obbligatoriamente assente
												Riga += "Campo obbligatoriamente assente"
											Case 32	 '    32  22  C32 1       72  X     70      Note
												Riga += "Note"
											Case 33	 '    33  23  C33 1       72  X       6  X	Numero progressivo DAA per l'ARC di riferimento
												Riga += "Numero progressivo DAA per l'ARC di riferimento"
											Case 34	 '    34  24  C34 1       72  X     50  X	Numero identificativo locale del Draft DAA
												Riga += "Numero identificativo locale del Draft DAA"
											Case 35	 '    35  25  C35 1       72  X     50  X	Progressivo dettagli del DAA univoco
												Riga += "Progressivo dettagli del DAA univoco"
										End Select
									End If
									' This is an independent If, not an Else. A record type part
									' containing both ": C" and ": F" would get both descriptions
									' appended one after the other. A part with neither gets the
									' guarantee label but no description.
									If RigaOK(1).Contains(": F") Then
										'            CAMPI GAR.   Num    LA     LU	Obbl.	MC	DP	Descrizione
										Select Case CInt(RigaOK(2).Split(New Char() {":"c})(1))
											' The guarantee table covers positions 1 to 13.
											' Positions 1 to 5 repeat the movement texts, and the
											' positions from 6 onward have their own meanings.
											Case 1	 '     1	 -1	 C1	 1		 64	X	 40	 	Valore fisso ALCOAV
												Riga += "Valore fisso ALCOAV"
											Case 2	 '     2	 -	 C2	 1		 64	X	 40	 	Codice accisa del soggetto obbligato
												Riga += "Codice accisa del soggetto obbligato"
											Case 3	 '     3	 -	 C3	 1		   	X	  8	 	Data della movimentazione o del rientro della terza copia
												Riga += "Data della movimentazione o del rientro della terza copia"
											Case 4	 '     4	 -	 C4	 1		    	X	  4	 	Tipo record
												Riga += "Tipo record"
											Case 5	 '     5	 -	 C5	 1		   	X	  6	 	Tipo richiesta
												Riga += "Tipo richiesta"
											Case 6	 '     6 	 -	 C6  1	   	64	X    	  1	 	Valore fisso 'C' (Cauzione)
												Riga += "Valore fisso 'C' (Cauzione)"
											Case 7	 '     7	 -	 C7  1	   	13	X	 -1	 	Importo complessivamente impegnato per le spedizioni
												Riga += "Importo complessivamente impegnato per le spedizioni"
											Case 8	 '     8	 - 	 C8  1	    	13	X	 -1	 	Importo complessivamente svincolato per il rientro delle terze copie
												Riga += "Importo complessivamente svincolato per il rientro delle terze copie"
											Case 9	 '     9 	 - 	 C9  1	    	13	X	 -1	 	Importo complessivo nuovi provvedimenti accettati 
												' This description keeps a trailing space, so the
												' space appended after the Select produces two
												' spaces before "Errore:".
												Riga += "Importo complessivo nuovi provvedimenti accettati "
											Case 10	 '    10	 - 	 C10 1	    	13	X	 -1	 	Importo complessivo provvedimenti scaduti
												Riga += "Importo complessivo provvedimenti scaduti"
											Case 11	 '    11  1   C11 1	    	13	X	 -1	 	Importo complessivo disponibile
												Riga += "Importo complessivo disponibile"
											Case 12	 '    12  2	 C12 1      72  X    16      Codice fiscale del co-garante
												Riga += "Codice fiscale del co-garante"
											Case 13	 '    13  3	 C13 1      72  X     50  X    Note
												Riga += "Note"
										End Select
                                    End If
                                    ' This space separates the field text from the "Errore:" part
                                    ' that follows. It is added whenever the field number is
                                    ' numeric, even when neither table matched.
                                    Riga += " "
								End If
								' The error code is translated by TraduceErrore. A code without a
								' listed text leaves the line ending in "Errore: ".
								If IsNumeric(RigaOK(3).Split(New Char() {":"c})(1)) Then
									Riga += "Errore: "
									' CInt here runs on a value already checked by IsNumeric, so a
									' non-integer such as "3.6" is rounded to 4 before the lookup.
									Riga += TraduceErrore(CInt(RigaOK(3).Split(New Char() {":"c})(1)))
								End If
							End If
						End If
						' Empty entries are skipped so that blank lines from the CRLF split
						' produce no empty log records. Every other line, changed or not, is
						' written with True as the second argument.
						If Not String.IsNullOrEmpty(Riga) Then LogWrite(Riga, True)
					Next
				End If
				LogStop()
			End If
		Catch ex As Exception
			' Any exception raised while reading the lines is passed to GestErr with an empty
			' third argument. This stops the loop at the failing line, and the later lines are not
			' written.
			GestErr(ex, Me, "")
		End Try

	End Sub
	''' <summary>
	''' The function returns an empty string first and overwrites it only on a matching Case. Codes
	''' without a Case, such as 0, negatives, 60, 69, 79, 82 to 84, 103 to 113, 115 to 119, 135 to
	''' 137 and anything above 156, all return "".
	''' </summary>
	Public Overridable Function TraduceErrore(ByVal nErrore As Integer) As String
		TraduceErrore = ""
		' Each text begins with "(Scarto)" or "(Segnalazione)" in parentheses. A caller can tell
		' the two groups apart by this prefix alone, since no separate value is returned.
		Select Case nErrore
			Case 1 : TraduceErrore = "(Scarto) Rappresentazione del campo errata"
			Case 2 : TraduceErrore = "(Scarto) Campo obbligatorio assente"
			Case 3 : TraduceErrore = "(Scarto) Valore del campo errato"
			Case 4 : TraduceErrore = "(Scarto) Record DATI DI CONTROLLO assente"
			Case 5 : TraduceErrore = "(Scarto) Record DATI DI CONTROLLO duplicato"
			Case 6 : TraduceErrore = "(Scarto) Codice accisa non censito o non utilizzabile"
			Case 7 : TraduceErrore = "(Segnalazione) Codice fiscale o Partita IVA non associato al codice accisa"
			Case 8 : TraduceErrore = "(Scarto) Piu' di un codice accisa presente nel file"
			Case 9 : TraduceErrore = "(Scarto) Numero del protocollo errato"
			' Some texts, like this one, keep a trailing space or a double space. These are
			' written to the log unchanged.
			Case 10 : TraduceErrore = "(Segnalazione) Identificativo del registro non rilasciato "
			Case 11 : TraduceErrore = "(Segnalazione) Registro associato ad altro codice accisa"
			Case 12 : TraduceErrore = "(Scarto) Presenza del campo non consentita"
			Case 13 : TraduceErrore = "(Scarto) Record duplicato nel file"
			Case 14 : TraduceErrore = "(Scarto) Dati periodici gia' presentati per la data di riferimento"
			Case 15 : TraduceErrore = "(Scarto) Riga registro di carico/scarico gia' presente"
			Case 16 : TraduceErrore = "(Scarto) Riga registro di carico/scarico gia' annullata"
			Case 17 : TraduceErrore = "(Scarto) Riga registro di carico/scarico da annullare non presente"
			Case 18 : TraduceErrore = "(Scarto) Codice prodotto errato"
			Case 19 : TraduceErrore = "(Scarto) Data non consentita"
			Case 20 : TraduceErrore = "(Scarto) Riga giacenza contabile gia' presente"
			Case 21 : TraduceErrore = "(Scarto) Riga giacenza contabile gia' annullata"
			Case 22 : TraduceErrore = "(Scarto) Riga giacenza contabile da annullare non presente"
			Case 23 : TraduceErrore = "(Scarto) Mosto ottenuto In litri: lettura finale inferiore alla lettura iniziale"
			Case 24 : TraduceErrore = "(Scarto) Codice prodotto equivalente non consentito"
			Case 25 : TraduceErrore = "(Scarto) Tipo documento errato"
			Case 26 : TraduceErrore = "(Scarto) Numero documento duplicato"
			Case 27 : TraduceErrore = "(Scarto) Numero record dichiarato diverso da numero record presenti nel file"
			Case 28 : TraduceErrore = "(Scarto) Non esiste il DAA cumulativo o il DAS collettivo"
			Case 29 : TraduceErrore = "(Segnalazione) Importo disponibile dichiarato non verificabile"
			Case 30 : TraduceErrore = "(Scarto) Riga garanzia gia' presente"
			Case 31 : TraduceErrore = "(Scarto) Riga garanzia gia' annullata"
			Case 32 : TraduceErrore = "(Scarto) Riga garanzia da annullare non presente"
			Case 33 : TraduceErrore = "(Segnalazione) Importo disponibile dichiarato errato"
			Case 34 : TraduceErrore = "(Scarto) Dati di riepilogo gia' presenti per il periodo di riferimento"
			Case 35 : TraduceErrore = "(Scarto) Dati di riepilogo gia' annullati "
			Case 36 : TraduceErrore = "(Scarto) Dati di riepilogo da annullare non presenti"
			Case 37 : TraduceErrore = "(Scarto) Provvedimento non rilasciato"
			Case 38 : TraduceErrore = "(Scarto) Provvedimento associato ad altro codice accisa"
			Case 39 : TraduceErrore = "(Scarto) Provvedimento imputato ad altro capitolo/conto"
			Case 40 : TraduceErrore = "(Scarto) Provvedimento emesso per importo diverso da importo dichiarato"
			Case 41 : TraduceErrore = "(Scarto) Dati non richiesti per il mese di dicembre"
			Case 42 : TraduceErrore = "(Segnalazione) Importo non congruente con dati giornalieri/crediti e riaccrediti"
			Case 43 : TraduceErrore = "(Segnalazione) Totale importo non congruente con i dati riepilogativi corrispondenti"
			Case 44 : TraduceErrore = "(Scarto) Causale non congruente con tipo movimentazione"
			Case 45 : TraduceErrore = "(Segnalazione) Codice ufficio non di competenza del codice accisa"
			Case 46 : TraduceErrore = "(Scarto) Causale non congruente con settore d'imposta"
			Case 47 : TraduceErrore = "(Scarto) Causale non congruente con tipo documento"
			Case 48 : TraduceErrore = "(Scarto) Codice prodotto non congruente con l'identificativo del registro"
			Case 49 : TraduceErrore = "(Scarto) Codice fiscale o Partita IVA non associato al codice utente autorizzato"
			Case 50 : TraduceErrore = "(Segnalazione) Registro non rilasciato telematicamente o annullato"
			Case 51 : TraduceErrore = "(Scarto) L'importo scontato alla data eccede l'importo complessivo disponibile"
			Case 52 : TraduceErrore = "(Scarto) Codice fiscale errato"
			Case 53 : TraduceErrore = "(Scarto) Codice fiscale inesistente"
			Case 54 : TraduceErrore = "(Scarto) Dati del ravvedimento gia' presenti per il periodo di riferimento indicato"
			Case 55 : TraduceErrore = "(Scarto) Dati del ravvedimento gia' annullati "
			Case 56 : TraduceErrore = "(Scarto) Dati del ravvedimento da annullare non presenti"
			Case 57 : TraduceErrore = "(Segnalazione) Codice Destinatario/Proprietario non censito"
			Case 58 : TraduceErrore = "(Scarto) Non risultano movimentazioni corrispondenti al documento indicato "
			Case 59 : TraduceErrore = "(Segnalazione) Il registro non si riferisce al prodotto movimentato "
			' Codes 1 to 59 are consecutive, and the numbering then jumps straight to 61. Code 60
			' falls through to the empty default.
			Case 61 : TraduceErrore = "(Scarto) Importo  interessi dovuti non congruente con gli altri dati del ravvedimento"
			Case 62 : TraduceErrore = "(Segnalazione) Importo  interessi dovuti non verificabile"
			Case 63 : TraduceErrore = "(Scarto) Richiesta non accolta a causa di attivita di accertamento In corso"
			Case 64 : TraduceErrore = "(Scarto) Incongruenza tra Tipo documento e Tipo movimentazione"
			Case 65 : TraduceErrore = "(Scarto) Codice posizione fiscale non consentito ai destinatari per il tipo documento"
			Case 66 : TraduceErrore = "(Scarto) Non risulta indicata alcuna quantita"
			Case 67 : TraduceErrore = "(Segnalazione) Codice fiscale o Partita IVA momentaneamente non verificabile"
			Case 68 : TraduceErrore = "(Segnalazione) Codice Paese Comunitario non consentito"
			Case 70 : TraduceErrore = "(Scarto) Causale non valida alla data di riferimento della movimentazione "
			Case 71 : TraduceErrore = "(Scarto) Richiesta di cancellazione di dati giornalieri pervenuta oltre la data consentita"
			Case 72 : TraduceErrore = "(Scarto) Non risultano dati giornalieri da cancellare per la data richiesta"
			Case 73 : TraduceErrore = "(Scarto) Non risulta comunicata alcuna giacenza contabile per il registro"
			Case 74 : TraduceErrore = "(Scarto) Non risultano presenti nel file richieste di rettifica anche per cali e/o eccedenze comunicati successivamente"
			Case 75 : TraduceErrore = "(Scarto) I dati della giacenza non concidono con quanto dichiarato (solo per ALCOPP, ALCOAR, ALCODC)"
			Case 76 : TraduceErrore = "(Scarto) Non e' possibile cancellare la prima giacenza a fine giornata del registro"
			Case 77 : TraduceErrore = "(Scarto) Periodo non consentito"
			Case 78 : TraduceErrore = "(Segnalazione) I dati della giacenza non concidono con quanto dichiarato (solo per ALCODA)"
			Case 80 : TraduceErrore = "(Scarto) Codice prodotto non valido alla data di riferimento della movimentazione "
			Case 81 : TraduceErrore = "(Scarto) Codice prodotto non congruente con il Tipo registro/Tipo flusso "
			Case 85 : TraduceErrore = "(Scarto) Codice accisa/ditta cessato alla data/periodo di riferimento indicato"
			Case 86 : TraduceErrore = "(Scarto) Codice posizione fiscale non consentito per il tipo movimentazione"
			Case 87 : TraduceErrore = "(Scarto) Numero documento non presente In base dati"
			Case 88 : TraduceErrore = "(Scarto) Codice prodotto non valido per il registro telematico alla data della movimentazione"
			Case 89 : TraduceErrore = "(Segnalazione) Codice prodotto non presente nei dati impianto della ditta"
			Case 90 : TraduceErrore = "(Scarto) Dato incongruente con il DAA Telematico "
			' Codes 91 to 93 repeat the texts of codes 1 to 3 with " - errore generale" appended,
			' so the two sets stay distinguishable in the log.
			Case 91 : TraduceErrore = "(Scarto) Rappresentazione del campo errata  - errore generale"
			Case 92 : TraduceErrore = "(Scarto) Campo obbligatorio assente - errore generale"
			Case 93 : TraduceErrore = "(Scarto) Valore del campo errato - errore generale"
			Case 94 : TraduceErrore = "(Scarto) Tipo record non previsto - errore generale"
			Case 95 : TraduceErrore = "(Scarto) Richiesta di cancellazione di dati giornalieri non consentita per il tipo di operatore"
			Case 96 : TraduceErrore = "(Scarto) Non sono presenti dati riferiti al Codice accisa/ditta indicato"
			Case 97 : TraduceErrore = "(Segnalazione) Dato incongruente con il DAA Telematico "
			Case 98 : TraduceErrore = "(Scarto) Documento non di competenza dell'operatore "
			Case 99 : TraduceErrore = "(Segnalazione) Valore del campo non corrispondente alla lettura finale della precedente operazione contabilizzata"
			Case 100 : TraduceErrore = "(Segnalazione) Quantità non congruente con le quantità indicate  nelle letture e/o con  il coefficiente di resa"
			Case 101 : TraduceErrore = "(Scarto) Nota di ricevimento non presente In base dati"
			Case 102 : TraduceErrore = "(Scarto) Data non corrispondente alla data del documento di presa In carico prima dell'appuramento (NUL)"
			Case 114 : TraduceErrore = "(Scarto) Registro non più utilizzabile"
			Case 120 : TraduceErrore = "(Scarto) Soggetto non censito o revocato In Contrassegni di Stato"
			Case 121 : TraduceErrore = "(Scarto) Il soggetto non può comunicare movimentazioni di Contrassegni di Stato nella data di riferimento indicata"
			Case 122 : TraduceErrore = "(Scarto) Causale non utilizzabile oltre il limite temporale consentito"
			Case 123 : TraduceErrore = "(Scarto) Alla data indicata non è stata comunicata alcuna giacenza iniziale"
			Case 124 : TraduceErrore = "(Scarto) Il soggetto non risulta disporre di alcuna giacenza iniziale nella data indicata"
			Case 125 : TraduceErrore = "(Scarto) Il soggetto non è autorizzato a  inviare telematicamente i dati relativi ai contrassegni di Stato"
			Case 126 : TraduceErrore = "(Scarto) Causale non consentita se i contrassegni non risultano nella giacenza iniziale"
			Case 127 : TraduceErrore = "(Scarto) Data non consentita per presenza di comunicazioni di scarico acquisite da Ufficio"
			Case 128 : TraduceErrore = "(Scarto) Dato non risultante nella disponibilità del soggetto"
			Case 129 : TraduceErrore = "(Scarto) Dato non riscontrato nei Buoni di scarico validati da Ufficio"
			Case 130 : TraduceErrore = "(Scarto) Quantità non disponibile"
			Case 131 : TraduceErrore = "(Scarto) Superata la quantità riscontrata nei Buoni di scarico validati da Ufficio"
			Case 132 : TraduceErrore = "(Scarto) I contrassegni da scaricare non risultano presenti nel Registro"
			Case 133 : TraduceErrore = "(Scarto) Causale non consentita In assenza dello scarico corrispondente"
			Case 134 : TraduceErrore = "(Scarto) Cancellazione di carico non ammessa In presenza di scarichi relativi allo stesso lotto"
			Case 138 : TraduceErrore = "(Scarto) Non è stata indicata la data di inizio validità della sezione/giacenza del registro telematico "
			Case 139 : TraduceErrore = "(Scarto) Data non congruente con la data di inizio validità della sezione/giacenza del registro telematico"
			Case 140 : TraduceErrore = "(Scarto) Valore non congruente con la giacenza a cui si riferisce la movimentazione"
			Case 141 : TraduceErrore = "(Scarto) Codice prodotto non congruente con l'identificativo giacenza indicato"
			Case 142 : TraduceErrore = "(Scarto) Codice prodotto non associato all'identificativo giacenza alla data della movimentazione indicata"
			Case 143 : TraduceErrore = "(Scarto) Valore non consentito per giornate diverse dalla giornata iniziale"
			Case 144 : TraduceErrore = "(Scarto) Non risultano comunicati i quantitativi iniziali della giacenza contabile cui si riferisce il record"
			Case 145 : TraduceErrore = "(Scarto) Identificativo giacenza non associato al registro telematico"
			' In Visual Basic a backslash inside a string literal is not an escape character, so
			' "verifica\inventario" is written with a literal backslash.
			Case 146 : TraduceErrore = "(Scarto) Non e' possibile cancellare la giacenza di verifica\inventario"
			Case 147 : TraduceErrore = "(Scarto) Rimanenza iniziale già acquisita"
			Case 148 : TraduceErrore = "(Scarto) Non è consentito l'invio di movimentazioni non riferite al registro telematico"
			Case 149 : TraduceErrore = "(Scarto) Tipo richiesta non consentito In assenza di comunicazioni di inizio verifica/inventario"
			Case 150 : TraduceErrore = "(Scarto) Tipo richiesta non consentito In periodi non oggetto di verifica/inventario"
			Case 151 : TraduceErrore = "(Scarto) Comunicazione di inizio verifica/inventario già presente"
			Case 152 : TraduceErrore = "(Scarto) Tipo richiesta non consentito per record precedenti la comunicazione di verifica/inventario"
			Case 153 : TraduceErrore = "(Scarto) La data della giacenza iniziale non può essere antecedente alla data di inizio validità della sezione/giacenza del registro telematico"
			Case 154 : TraduceErrore = "(Scarto) Cancellazione non consentita per il tipo di record indicato."
			Case 155 : TraduceErrore = "(Scarto) Codice prodotto non presente nei dati impianto della ditta alla data della movimentazione indicata"
			' Code 156 is the highest code with a text. Any new code must be added as its own
			' Case, or it will return the empty string.
			Case 156 : TraduceErrore = "(Scarto) Non è consentito l'invio delle giacenze iniziali o giornaliere riferite al registro telematico"
		End Select
	End Function

End Class
