' Collects the inputs for a must-concentration movement (still and concentrated must codes, load
' and unload reasons, production percentage, densities, produced quantity and sugar values) and
' passes them to the oCleBoll entity, which checks codes and writes the movements. The caller runs
' Init, then InitEntity, before the form is shown. Load then sets up the editors, fills the
' defaults from the entity's PDB_ settings and applies the control rules. Each code editor's
' validation handler sends its value to the entity and shows the returned description or error
' message. Salva checks that every field is filled, asks for confirmation and returns the entity's
' result.
Imports SytaVan.CLN__STD
Imports SytaVan.CLS_STRING

Partial Public Class FRMHHMOCO
    Inherits SytaVan.FRM__CHIL
    '
    ' Dichiarazione variabili
    '
    Public oCleBoll As CLFVEBOLL
    ''' <summary>
    ''' Call parameters received in Init and kept for the life of the form.
    ''' </summary>
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' TotalePuntiPromozione reads the MOVHHMOCOO table from this set, so the table must exist
    ''' before that method runs or reading its rows throws.
    ''' </summary>
    Public ds As New DataSet
    Public dcPromo As New BindingSource
    Public TipoDoc As String
    '
    ' Initialize base class
    '
    Public Overloads Function Init(ByRef Menu As CLE__MENU, _
                  ByRef Param As CLE__CLDP, _
                  Optional ByVal Ditta As String = "", _
                  Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        '
        ' Inizializza l'ambiente
        '
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An explicit company code overrides the application's current one; an empty string falls
        ' back to oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        ' The document-type control is cleared before the controls are built, and the designed
        ' size is then taken as the minimum so the window cannot shrink below its layout.
        GctlTipoDoc = ""
        '
        ' Crea i controlli
        '
        InitializeComponent()
        '
        MinimumSize = Size

        Return True
    End Function
    ''' <summary>
    ''' Must be called before the form loads, because Load fills the defaults from oCleBoll's PDB_
    ''' properties. Subscribing here routes the entity's RemoteEvent to this form.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleBoll As CLEVEBOLL)
        oCleBoll = cleBoll
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub
    '
    ' Inizializzazione controlli
    '
    Public Overridable Sub InitControls()
        ' Setup is bracketed by InitControlsBeginEndInit with False and then True, and the closing
        ' call runs even if setup fails, because errors are caught inside.
        InitControlsBeginEndInit(Me, False)
        Try
            '
            ' Bottoni
            '
            Try
                ' Any failure loading an icon is swallowed, so the form still opens with the
                ' remaining toolbar icons unset.
                tlbSalva.Glyph = Image.FromFile(oApp.ChildImageDir & "\save.png")
                tlbRipristina.Glyph = Image.FromFile(oApp.ChildImageDir & "\restore.png")
                tlbZoom.Glyph = Image.FromFile(oApp.ChildImageDir & "\zoom.png")
                tlbGuida.Glyph = Image.FromFile(oApp.ChildImageDir & "\help.png")
                tlbEsci.Glyph = Image.FromFile(oApp.ChildImageDir & "\exit.png")
            Catch ex As Exception

            End Try
            tlbMain.NTSSetToolTip()
            '
            ' QtaProdotta al carico
            '
            edQtaProdotta.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656251L, "Quantità prodotta"), oApp.FormatQta)
            '
            ' Zucchiri concentrato
            '
            edZucceheriConcentrato.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656253L, "Zucheri mosto concentrato"), oApp.FormatQta)
            '
            ' Zuccheri mosto fermo
            '
            edZucceheriMostoFermo.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656252L, "Zuccheri mosto fermo"), oApp.FormatQta)
            '
            ' Percentuale produzione
            '
            edPercentualeProduzione.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656254L, "Percentuale produzione"), oApp.FormatSconti)

            '
            ' Massa volumica        
            '
            edMassaVolMC.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656255L, "Massa volumica M.C."), "0.0000")
            ' Both densities use a fixed four-decimal format rather than the application's
            ' quantity format.
            edMassaVolMF.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656256L, "Massa volumica M.F."), "0.0000")
            '
            ' Mosto fermo
            '
            edMostoFermo.NTSSetParamTabe(oMenu, "Codice mosto fermo", 1, True)

            '
            ' Mosto concentrato
            '
            edMostoConcentrato.NTSSetParamTabe(oMenu, "Codice mosto concentrato", 1, True)
            '
            ' Causale carico
            '
            edCausaleCarico.NTSSetParamTabe(oMenu, "Codice causale carico", 87)
           
            '
            ' Causale scarico
            '
            edCausaleScarico.NTSSetParamTabe(oMenu, "Codice causale scarico", 87)

            ' The script hook runs last, so any script sees the editors already configured.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Sums the integer mpr_punti of every MOVHHMOCOO row and writes the total into edMostoFermo.
    ''' Example: rows holding 3 and 4 give "7".
    ''' </summary>
    Public Sub TotalePuntiPromozione()
        '
        ' visualizza somma punti totale
        '
        Dim totPunti = 0
        For Each Riga As DataRow In ds.Tables("MOVHHMOCOO").Rows
            '
            totPunti += NTSCInt(Riga("mpr_punti"))
        Next
        edMostoFermo.Text = totPunti.ToString
        ' With edMostoConcentrato at 5, a total of 7 shows the notice. A value of 0 suppresses it
        ' whatever the total.
        If NTSCDec(edMostoFermo.Text) >= NTSCDec(edMostoConcentrato.Text) AndAlso NTSCDec(edMostoConcentrato.Text) > 0 Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 128776116292155000L, "ATTENZIONE:" & vbCrLf & _
                                      "Raggiunti i punti necessari per chiudere la promozione."))
        End If
    End Sub
    ''' <summary>
    ''' The order matters: the editors are configured before defaults are written into them, and the
    ''' rules are applied last.
    ''' </summary>
    Public Overridable Sub FRMHHMOCO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '
            ' Inizializza controlli
            '
            InitControls()
            '
            ValoriDefaultControlli()
            '
            ' Imposta le regole sui controlli
            '
            GctlSetRoules()

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Used both at load and by the restore button. It resets every field except edQtaProdotta,
    ''' which keeps its current value.
    ''' </summary>
    Public Sub ValoriDefaultControlli()
        xxCausaleCarico.Text = ""
        xxCausaleScarico.Text = ""
        edCausaleCarico.Text = oCleBoll.PDB_MostoConcentratoCC.ToString
        ' The validation handlers are called directly so the reason descriptions are filled. An
        ' invalid default reason shows an error and is reset to "0".
        edCausaleCarico_Validated(edCausaleCarico, Nothing)
        edCausaleScarico.Text = oCleBoll.PDB_MostoConcentratoCS.ToString
        edCausaleScarico_Validated(edCausaleScarico, Nothing)
        edMostoConcentrato.Text = ""
        edMostoFermo.Text = ""
        edPercentualeProduzione.Text = oCleBoll.PDB_MostoConcentratoPercProduzione.ToString
        '
        edMassaVolMC.Text = "0"
        ' Densities and sugars start at "0", which Salva rejects, so the user must enter them
        ' before saving.
        edMassaVolMF.Text = "0"
        edZucceheriConcentrato.Text = "0"
        edZucceheriMostoFermo.Text = "0"
        xxMostoConcentrato.Text = ""
        xxMostoFermo.Text = ""
    End Sub

    ''' <summary>
    ''' Closing performs no checks, so unsaved input is discarded.
    ''' </summary>
    Public Overridable Sub FRMHHMOCO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' The form closes only when Salva returns True. A failed check, a refusal or a failed write
    ''' keeps it open.
    ''' </summary>
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            If Salva() Then
                Close()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Discards the user's edits by reloading the entity defaults.
    ''' </summary>
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ValoriDefaultControlli()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving or asking for confirmation.
    ''' </summary>
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Close()
    End Sub
    ''' <summary>
    ''' This handler is attached to Validating. It returns early while no entity is set, so nothing
    ''' is checked before InitEntity.
    ''' </summary>
    Private Sub edMostoFermo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edMostoFermo.Validating
        Dim Tab1Desc As String = ""
        Dim msgerr As String = ""
        '
        Try
            If oCleBoll Is Nothing Then Return
            ' The code is upper-cased before the lookup, and the upper-cased value stays in the
            ' editor. On failure both the code and its description are cleared, which leaves the
            ' field empty for Salva's check.
            edMostoFermo.Text = edMostoFermo.Text.ToUpper()
            If Not oCleBoll.edMosto_Validated(edMostoFermo.Text, Tab1Desc, msgerr) Then
                oApp.MsgBoxErr(msgerr)
                edMostoFermo.Text = ""
                xxMostoFermo.Text = ""
            Else
                '
                xxMostoFermo.Text = Tab1Desc
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the still-must handler, applied to the concentrated-must code.
    ''' </summary>
    Private Sub edMostoConcentrato_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edMostoConcentrato.Validating
        Dim Tab1Desc As String = ""
        Dim msgerr As String = ""
        '
        Try
            If oCleBoll Is Nothing Then Return
            edMostoConcentrato.Text = edMostoConcentrato.Text.ToUpper()
            If Not oCleBoll.edMosto_Validated(edMostoConcentrato.Text, Tab1Desc, msgerr) Then
                oApp.MsgBoxErr(msgerr)
                edMostoConcentrato.Text = ""
                xxMostoConcentrato.Text = ""
            Else
                '
                xxMostoConcentrato.Text = Tab1Desc
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub


    ''' <summary>
    ''' The reason is sent to the entity as an integer. On failure it is reset to "0", not blank,
    ''' which is the value Salva treats as missing.
    ''' </summary>
    Private Sub edCausaleCarico_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCausaleCarico.Validating
        Dim Tab1Desc As String = ""
        Dim msgerr As String = ""
        '
        Try
            If oCleBoll Is Nothing Then Return
            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleCarico.Text), Tab1Desc, msgerr) Then
                oApp.MsgBoxErr(msgerr)
                edCausaleCarico.Text = "0"
                xxCausaleCarico.Text = ""
            Else
                '
                xxCausaleCarico.Text = Tab1Desc
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the load reason, applied to the unload reason.
    ''' </summary>
    Private Sub edCausaleScarico_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCausaleScarico.Validating
        Dim Tab1Desc As String = ""
        Dim msgerr As String = ""
        '
        Try
            If oCleBoll Is Nothing Then Return
            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleScarico.Text), Tab1Desc, msgerr) Then
                oApp.MsgBoxErr(msgerr)
                edCausaleScarico.Text = "0"
                xxCausaleScarico.Text = ""
            Else
                '
                xxCausaleScarico.Text = Tab1Desc
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Function Salva() As Boolean
        Salva = True
        Try
            ' Validating the focused control first means a value still being typed is checked
            ' before the fields are read.
            ValidaLastControl()
            If Not GctlControllaOutNotEqual() Then Return False
            '
            If NTSCStr(edMostoFermo.Text) = "" OrElse _
                   NTSCStr(edMostoConcentrato.Text) = "" OrElse _
                   NTSCShort(edCausaleCarico.Text) = 0 OrElse _
                   NTSCShort(edCausaleScarico.Text) = 0 OrElse _
            NTSCDec(edPercentualeProduzione.Text) = 0 OrElse _
             NTSCDec(edMassaVolMC.Text) = 0 OrElse _
             NTSCDec(edMassaVolMF.Text) = 0 OrElse _
              NTSCDec(edQtaProdotta.Text) = 0 OrElse _
               NTSCDec(edZucceheriConcentrato.Text) = 0 OrElse _
                    NTSCDec(edZucceheriMostoFermo.Text) = 0 Then
                ' This is reached when a must code is empty or any reason, the percentage, MC
                ' or MF density, quantity or either sugar value is zero.
                oApp.MsgBoxInfo("Compilare tutti i campi prima di procedere.")
                Return False
            End If
            ' Only Yes writes the movements; No, Cancel and Abort return False, so the form stays
            ' open.
            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128550728308294536L, "Procedere con la scrittura dei movimenti?"))
                Case DialogResult.Yes

                    ' The arguments are passed in a fixed order: still must, concentrate, load
                    ' reason, unload reason, percentage, MC density, MF density, quantity,
                    ' concentrate sugars, still-must sugars. The entity's result becomes Salva's
                    ' result.
                    Return oCleBoll.GeneraMovimentiMosto(NTSCStr(edMostoFermo.Text), NTSCStr(edMostoConcentrato.Text), NTSCShort(edCausaleCarico.Text), NTSCShort(edCausaleScarico.Text), NTSCDec(edPercentualeProduzione.Text), _
                                                        NTSCDec(edMassaVolMC.Text), NTSCDec(edMassaVolMF.Text), NTSCDec(edQtaProdotta.Text), NTSCDec(edZucceheriConcentrato.Text), NTSCDec(edZucceheriMostoFermo.Text))
                Case DialogResult.No
                    Return False
                Case DialogResult.Cancel
                    Return False
                Case DialogResult.Abort
                    Return False
            End Select
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' Any exception is reported and turns the result into False, so the save button keeps
            ' the form open.
            Salva = False
        End Try
    End Function
End Class
