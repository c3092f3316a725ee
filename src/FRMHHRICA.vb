' Form that records a wine blending operation as warehouse movements: it unloads a principal wine
' and an optional secondary wine, then loads the resulting wine, each with a code, lot, quantity
' and causal. Init must run first to set menu, application, company and components; InitEntity
' must attach the entity before the form loads, because default values and every check and write
' go through oCleBoll. On load the toolbar and editors are configured and defaults are filled in.
' Each code editor is checked by the entity on Validating. Salva checks the required fields, asks
' for confirmation and passes each row to the entity.
Partial Public Class FRMHHRICA
    Inherits FRM__CHIL

    Public oCleBoll As CLFVEBOLL
    Public oCallParams As CLE__CLDP
    Public ds As DataSet = New DataSet
    Public dcPromo As BindingSource = New BindingSource
    Public TipoDoc As String

    'CLE__CLDP definisce le proprietà per comunicare con FRM__CHIL
    'e portare le info che consentono l'interazione con il programma chiamante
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

        Me.InitializeComponent()
        ' Runs after InitializeComponent so the designer size becomes the floor the window can be
        ' shrunk to.
        MyBase.MinimumSize = MyBase.Size
        Return True
    End Function

    ''' <summary>
    ''' Keeps the entity and subscribes to its RemoteEvent; it has to run before Load, since
    ''' ValoriDefaultControlli reads oCleBoll's causal defaults.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleBoll As CLEVEBOLL)
        oCleBoll = cleBoll
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    Public Overridable Sub InitControls()

        ' Begin/end init brackets all editor setup and is closed again after the try block, so it
        ' is closed even when setup fails.
        InitControlsBeginEndInit(Me, False)

        Try
            Try
                tlbSalva.Glyph = Image.FromFile(oApp.ChildImageDir & "\save.png")
                tlbRipristina.Glyph = Image.FromFile(oApp.ChildImageDir & "\restore.png")
                tlbZoom.Glyph = Image.FromFile(oApp.ChildImageDir & "\zoom.png")
                tlbGuida.Glyph = Image.FromFile(oApp.ChildImageDir & "\help.png")
                tlbEsci.Glyph = Image.FromFile(oApp.ChildImageDir & "\exit.png")
            Catch ex As Exception
            End Try

            Me.tlbMain.NTSSetToolTip()
            edQtaVinoPrincipale.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656251, "Quantità prodotta"), oApp.FormatQta)
            edCodVinoPrincipale.NTSSetParamTabe(oMenu, "Vino principale", 1, True)
            edCausaleCarico.NTSSetParamTabe(oMenu, "Codice causale carico", 87)
            edCausaleScarico.NTSSetParamTabe(oMenu, "Codice causale scarico", 87)


            edQtaVinoSecondario.NTSSetParam(oMenu, oApp.Tr(Me, 128666391508656251, "Quantità prodotta"), oApp.FormatQta)
            edCodVinoSecondario.NTSSetParamTabe(oMenu, "Vino secondario", 1, True)

            edQtaVinoOttenuto.NTSSetParam(oMenu, oApp.Tr(Me, 128666391509656251, "Quantità prodotta"), oApp.FormatQta)
            edCodVinoOttenuto.NTSSetParamTabe(oMenu, "Vino ottenuto", 1, True)

            edLottoVinoOttenuto.NTSSetParamTabe(oMenu, "Lotto vino ottenuto", 357)
            edLottoVinoPrincipale.NTSSetParamTabe(oMenu, "Lotto vino principale", 357)
            edLottoVinoSecondario.NTSSetParamTabe(oMenu, "Lotto vino secondario", 357)

            edContoLavVinoPrincipale.NTSSetParam(oMenu, "Conto lavorazione", 100)
            edAltroVinoOttenuto.NTSSetParam(oMenu, "Altro", 100)

            'Progettazione personalizzata gestita da evento Init_controls del Designer
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub


    ''' <summary>
    ''' Order matters: controls are configured before defaults are written into them, and role rules
    ''' are applied last so they act on the filled form.
    ''' </summary>
    Public Overridable Sub FRMHHRICA_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' carica valori di default sui controlli
            ValoriDefaultControlli()
            GctlSetRoules()
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Also called by Ripristina to reset the form. Causal codes come from the entity and are
    ''' validated at once to fill their descriptions; product codes and descriptions are emptied,
    ''' and lots are reset to "0".
    ''' </summary>
    Public Sub ValoriDefaultControlli()

        xxCausaleCarico.Text = ""
        xxCausaleScarico.Text = ""

        ' Throws if InitEntity was not called; the exception reaches GestErr through the caller's
        ' handler.
        edCausaleCarico.Text = oCleBoll.PDB_MostoConcentratoCC.ToString
        ' The handler is called directly, so the description fills without waiting for a focus
        ' change.
        edCausaleCarico_Validated(edCausaleCarico, System.EventArgs.Empty)

        edCausaleScarico.Text = oCleBoll.PDB_MostoConcentratoCS.ToString
        edCausaleScarico_Validated(edCausaleScarico, System.EventArgs.Empty)


        edCodVinoOttenuto.Text = ""
        edCodVinoPrincipale.Text = ""
        edCodVinoSecondario.Text = ""

        edQtaVinoOttenuto.Text = "0"
        edQtaVinoPrincipale.Text = "0"
        edQtaVinoSecondario.Text = "0"


        xxCodVinoSecondario.Text = ""
        xxCodVinoPrincipale.Text = ""
        xxCodVinoOttenuto.Text = ""

        edLottoVinoOttenuto.Text = "0"
        edLottoVinoPrincipale.Text = "0"
        edLottoVinoSecondario.Text = "0"

        xxLottoVinoSecondario.Text = ""
        xxLottoVinoPrincipale.Text = ""
        xxLottoVinoOttenuto.Text = ""


        edContoLavVinoPrincipale.Text = ""
        edAltroVinoOttenuto.Text = ""
    End Sub

    ''' <summary>
    ''' The try block holds no statements, so closing is never cancelled here.
    ''' </summary>
    Public Overridable Sub FRMHHRICA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            ' The form closes only when every movement row has been accepted; on a failed check it
            ' stays open with its data intact.
            If Salva() Then
                Me.Close()
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' carica valori di default sui controlli
            ValoriDefaultControlli()
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving and without asking.
    ''' </summary>
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the Validating event. The code is upper-cased before the entity checks it. On
    ''' rejection the entity's message is shown and both code and description are cleared, so an
    ''' invalid code is never left in the field. With no entity attached it does nothing.
    ''' </summary>
    Private Sub edCodVinoSecondario_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCodVinoSecondario.Validating
        Dim desc As String = ""
        Dim errore As String = ""

        Try
            If oCleBoll Is Nothing Then Return

            edCodVinoSecondario.Text = edCodVinoSecondario.Text.ToUpper()
            If Not oCleBoll.edMosto_Validated(edCodVinoSecondario.Text, desc, errore) Then
                oApp.MsgBoxErr(errore)
                edCodVinoSecondario.Text = ""
                xxCodVinoSecondario.Text = ""
            Else
                xxCodVinoSecondario.Text = desc
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub edCodVinoPrincipale_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCodVinoPrincipale.Validating
        Dim desc As String = ""
        Dim errore As String = ""

        Try
            If oCleBoll Is Nothing Then Return

            edCodVinoPrincipale.Text = edCodVinoPrincipale.Text.ToUpper()
            If Not oCleBoll.edMosto_Validated(edCodVinoPrincipale.Text, desc, errore) Then
                oApp.MsgBoxErr(errore)
                edCodVinoPrincipale.Text = ""
                xxCodVinoPrincipale.Text = ""
            Else
                xxCodVinoPrincipale.Text = desc
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub
    Private Sub edCodVinoOttenuto_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCodVinoOttenuto.Validating
        Dim desc As String = ""
        Dim errore As String = ""

        Try
            If oCleBoll Is Nothing Then Return

            edCodVinoOttenuto.Text = edCodVinoOttenuto.Text.ToUpper()
            If Not oCleBoll.edMosto_Validated(edCodVinoOttenuto.Text, desc, errore) Then
                oApp.MsgBoxErr(errore)
                edCodVinoOttenuto.Text = ""
                xxCodVinoOttenuto.Text = ""
            Else
                xxCodVinoOttenuto.Text = desc
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub edCausaleCarico_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCausaleCarico.Validating
        Dim desc As String = ""
        Dim errore As String = ""

        Try
            If oCleBoll Is Nothing Then Return

            ' NTSCInt turns the text into a number before the entity checks it. On rejection the
            ' field goes back to "0", which Salva later treats as not filled in.
            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleCarico.Text), desc, errore) Then
                oApp.MsgBoxErr(errore)
                edCausaleCarico.Text = "0"
                xxCausaleCarico.Text = ""
            Else
                xxCausaleCarico.Text = desc
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub edCausaleScarico_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCausaleScarico.Validating
        Dim desc As String = ""
        Dim errore As String = ""

        Try
            If oCleBoll Is Nothing Then Return

            If Not oCleBoll.edCausale_Validated(NTSCInt(edCausaleScarico.Text), desc, errore) Then
                oApp.MsgBoxErr(errore)
                edCausaleScarico.Text = "0"
                xxCausaleScarico.Text = ""
            Else
                xxCausaleScarico.Text = desc
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
        End Try
    End Sub
#Region "Salva"
    Public Overridable Function Salva() As Boolean
        Dim ok As Boolean = True
        Dim dlgRes As DialogResult
        Try
            ' Forces validation of the editor that still has focus, so a value typed just before
            ' clicking Save is checked and described first.
            Call ValidaLastControl()
            ' Stops before any field checks when this check fails.
            If Not GctlControllaOutNotEqual() Then Return False

            'CONTROLLO SUI DATI PRIMA DI PROCEDERE AI GENERAMENTO DEI MOVIMENTI DI MAGAZZINO
            If NTSCStr(edCodVinoPrincipale.Text) = "" OrElse NTSCStr(edCodVinoOttenuto.Text) = "" OrElse NTSCShort(edCausaleCarico.Text) = 0 OrElse NTSCShort(edCausaleScarico.Text) = 0 OrElse NTSCDec(edQtaVinoPrincipale.Text) = 0 OrElse NTSCDec(edQtaVinoOttenuto.Text) = 0 Then
                oApp.MsgBoxInfo("Compilare tutti i campi prima di procedere.")
                ok = False
            End If
            If ok Then
                dlgRes = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128550728308294536, "Procedere con la scrittura dei movimenti?"))
                ' Yes writes the rows: the principal wine, and the secondary one when given, are
                ' unloaded, the obtained wine is loaded, all without a tank. A row the entity
                ' refuses, or any other answer, makes Salva return False and the form stays open.
                Select Case dlgRes
                    Case Windows.Forms.DialogResult.Yes
                        ok = oCleBoll.AggiungeProdottoSpum(NTSCStr(edCodVinoPrincipale.Text), edLottoVinoPrincipale.Text, 0, NTSCShort(edCausaleScarico.Text), NTSCDec(Me.edQtaVinoPrincipale.Text))
                        ' With a secondary code but quantity 0 the row is still sent; only the
                        ' code decides whether it is written. The "Compilare" check above does not
                        ' cover this quantity.
                        If ok AndAlso NTSCStr(edCodVinoSecondario.Text) <> "" Then ok = oCleBoll.AggiungeProdottoSpum(NTSCStr(edCodVinoSecondario.Text), edLottoVinoSecondario.Text, 0, NTSCShort(edCausaleScarico.Text), NTSCDec(Me.edQtaVinoSecondario.Text))
                        ' Rows are written in order and the chain stops at the first refusal. Rows
                        ' already accepted are not withdrawn, because the entity is not told of
                        ' the failure.
                        If ok Then ok = oCleBoll.AggiungeProdottoSpum(NTSCStr(edCodVinoOttenuto.Text), edLottoVinoOttenuto.Text, 0, NTSCShort(edCausaleCarico.Text), NTSCDec(Me.edQtaVinoOttenuto.Text))
                    Case Windows.Forms.DialogResult.No
                        ok = False
                    Case Windows.Forms.DialogResult.Cancel
                        ok = False
                    Case Windows.Forms.DialogResult.Abort
                        ok = False
                End Select
            End If
        Catch ex As Exception
            Call GestErr(ex, Me, "")
            ' Any exception counts as a failed save, so the Save button never closes the form
            ' after an error.
            ok = False
        End Try
        Return ok
    End Function
#End Region
    ''' <summary>
    ''' Empty. It handles the same Validating event as the handler above, which does the real check.
    ''' </summary>
    Private Sub edCausaleScarico_Validated(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edCausaleScarico.Validating

    End Sub

    ''' <summary>
    ''' Empty. The check of the principal wine runs in edCodVinoPrincipale_Validated on the same
    ''' event.
    ''' </summary>
    Private Sub edMostoFermo_Validated(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edCodVinoPrincipale.Validating

    End Sub

    ''' <summary>
    ''' Empty. The check of the load causal runs in the other edCausaleCarico_Validated on the same
    ''' event.
    ''' </summary>
    Private Sub edCausaleCarico_Validated(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edCausaleCarico.Validating

    End Sub
End Class
