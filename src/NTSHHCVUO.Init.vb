' A user control for editing returned-empties quantities across sixty numeric slots, each bound to
' columns of the first row of ocleBoll.dttETC. NTSSetParam is the entry point: it stores the menu,
' application, call parameters, hosting form and the ocleBoll object, then runs InitControls and
' ApplicaConfUI. A shared Validating handler rejects a typed quantity above the slot's balance
' when ocleBoll.PDB_ControlloVuotiResi is set. The per-slot ValidatedAndChanged handlers write the
' accepted text back into dttETC and record it in ocleBoll.VuotiResiMod. Every handler
' dereferences ocleBoll and oApp, so NTSSetParam must have completed before the user edits any
' box.
Partial Public Class NTSHHCVUO
    Inherits NTSUserControl

    ''' <summary>
    ''' Brackets the setup of all edit boxes between a False and a True call to
    ''' oParent.InitControlsBeginEndInit. Because the outer Catch swallows any failure, the closing
    ''' True call is always reached once the opening call has succeeded. oParent and oApp must
    ''' already be set by NTSSetParam, since neither is assigned here.
    ''' </summary>
    Public Overridable Sub InitControls()
        oParent.InitControlsBeginEndInit(Me, False)
        Try
            Try

            Catch ex As System.Exception
            End Try

            FL15GVUO.NTSSetParam(oMenu, "FL15GVUO")

            ' All sixty boxes get the same translated label from oApp.Tr with one fixed key,
            ' default text "0", and the same trailing arguments 7, 0, 9999999. A change to these
            ' limits must be repeated on every line. The balance check in the Validating handler
            ' is applied separately, on top of whatever these arguments enforce.
            edTm_hhresovuoto1.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto2.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto3.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto4.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto5.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto6.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto7.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto8.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto9.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto10.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto11.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto12.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto13.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto14.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto15.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto16.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto17.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto18.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto19.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto20.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto21.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto22.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto23.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto24.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto25.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto26.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto27.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto28.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto29.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto30.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto31.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto32.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto33.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto34.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto35.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto36.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto37.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto38.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto39.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto40.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto41.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto42.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto43.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto44.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto45.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto46.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto47.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto48.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto49.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto50.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto51.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto52.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto53.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto54.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto55.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto56.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto57.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto58.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto59.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)
            edTm_hhresovuoto60.NTSSetParam(oMenu, oApp.Tr(Me, 129048471464535472, "Quantità vuoti resi"), "0", 7, 0, 9999999)

        Catch ex As System.Exception
            ' A failure in any setup call skips every box after it, leaving those boxes
            ' unconfigured. The error is reported rather than rethrown.
            CLN__STD.GestErr(ex, Me, "")
        End Try
        ' Runs even after an error above, so the parent always receives the matching end call.
        oParent.InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' The assignment order matters. oApp is read from Menu before InitControls calls oApp.Tr, and
    ''' oParent is taken from the hosting form before InitControls calls it. If FindForm returns a
    ''' form that is not an FRM__CHIL, CType throws, GestErr reports it, and ocleBoll is never
    ''' assigned. ChildChiamante is accepted but not read here.
    ''' </summary>
    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal NomeCampo As String, ByVal ChildChiamante As String, ByRef Param As CLE__CLDP)
        Try
            oMenu = Menu
            oApp = oMenu.oApp
            strNomeCampo = NomeCampo
            oCallParams = Param
            ' If the control is not yet on a form, oParent becomes Nothing. The first call in
            ' InitControls then throws outside its own Try, and the Catch below reports the error.
            oParent = CType(Me.FindForm(), FRM__CHIL)
            ' ocleBoll supplies dttETC, VuotiResiMod and PDB_ControlloVuotiResi to every event
            ' handler in this class.
            ocleBoll = Param.ctlPar1
            ' ApplicaConfUI runs only after the boxes have been configured by InitControls. If
            ' InitControls fails before its own Try, ApplicaConfUI is skipped.
            Me.InitControls()
            Me.ApplicaConfUI()
        Catch ex As System.Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    Public Sub New()
        MyBase.New()

        ' oParent stays Nothing until NTSSetParam runs, so InitControls and GestisciEventiEntity
        ' must not be called before it.
        oParent = Nothing

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

    ''' <summary>
    ''' Passes entity events straight to the hosting form. e is ByRef, so any change the parent
    ''' makes to it is seen by the caller. If oParent is still Nothing, the resulting exception is
    ''' caught and reported instead of propagating.
    ''' </summary>
    Public Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Try
            oParent.GestisciEventiEntity(sender, e)
        Catch ex As Exception
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all sixty boxes, in no particular order. It checks nothing unless
    ''' ocleBoll.PDB_ControlloVuotiResi is true. Senders that are not NTSTextBoxNum are ignored.
    ''' </summary>
    Private Sub edTm_hhresovuoto1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edTm_hhresovuoto43.Validating, edTm_hhresovuoto1.Validating, edTm_hhresovuoto2.Validating, edTm_hhresovuoto3.Validating, edTm_hhresovuoto4.Validating, edTm_hhresovuoto5.Validating, edTm_hhresovuoto6.Validating, edTm_hhresovuoto7.Validating, edTm_hhresovuoto8.Validating, edTm_hhresovuoto9.Validating, edTm_hhresovuoto10.Validating, edTm_hhresovuoto11.Validating, edTm_hhresovuoto12.Validating, edTm_hhresovuoto13.Validating, edTm_hhresovuoto14.Validating, edTm_hhresovuoto15.Validating, edTm_hhresovuoto16.Validating, edTm_hhresovuoto17.Validating, edTm_hhresovuoto18.Validating, edTm_hhresovuoto19.Validating, edTm_hhresovuoto20.Validating, edTm_hhresovuoto21.Validating, edTm_hhresovuoto22.Validating, edTm_hhresovuoto23.Validating, edTm_hhresovuoto24.Validating, edTm_hhresovuoto25.Validating, edTm_hhresovuoto26.Validating, edTm_hhresovuoto27.Validating, edTm_hhresovuoto28.Validating, edTm_hhresovuoto29.Validating, edTm_hhresovuoto30.Validating, edTm_hhresovuoto31.Validating, edTm_hhresovuoto32.Validating, edTm_hhresovuoto33.Validating, edTm_hhresovuoto34.Validating, edTm_hhresovuoto35.Validating, edTm_hhresovuoto36.Validating, edTm_hhresovuoto37.Validating, edTm_hhresovuoto38.Validating, edTm_hhresovuoto39.Validating, edTm_hhresovuoto40.Validating, edTm_hhresovuoto45.Validating, edTm_hhresovuoto44.Validating, edTm_hhresovuoto42.Validating, edTm_hhresovuoto41.Validating, edTm_hhresovuoto50.Validating, edTm_hhresovuoto49.Validating, edTm_hhresovuoto48.Validating, edTm_hhresovuoto47.Validating, edTm_hhresovuoto46.Validating, edTm_hhresovuoto55.Validating, edTm_hhresovuoto54.Validating, edTm_hhresovuoto53.Validating, edTm_hhresovuoto52.Validating, edTm_hhresovuoto51.Validating, edTm_hhresovuoto60.Validating, edTm_hhresovuoto59.Validating, edTm_hhresovuoto58.Validating, edTm_hhresovuoto57.Validating, edTm_hhresovuoto56.Validating
        If ocleBoll.PDB_ControlloVuotiResi Then
            Dim oEd As NTSTextBoxNum = TryCast(sender, NTSTextBoxNum)
            If Not oEd Is Nothing Then
                ' The slot number is recovered from the control name: "edTm_hhresovuoto12" is
                ' lowercased, stripped of its prefix to "12", and converted to 12. Renaming a box
                ' breaks this mapping to its dttETC columns. A result that is not positive skips
                ' the check.
                Dim nRow As Integer = CLN__STD.NTSCInt(oEd.Name.ToLower.Replace("edtm_hhresovuoto", ""))
                If nRow > 0 Then
                    ' The balance for slot N is the previous quantity plus the consigned quantity
                    ' in the same slot, always read from the first row of dttETC. For example,
                    ' prec 10 and cons 5 give 15.
                    Dim qtResiPrec As Decimal = CLN__STD.NTSCDec(ocleBoll.dttETC.Rows(0)("tm_hhprecvuoto" & nRow)) + CLN__STD.NTSCDec(ocleBoll.dttETC.Rows(0)("tm_hhconsvuoto" & nRow))
                    ' The comparison is strict, so a quantity equal to the balance is accepted.
                    ' With a balance of 15, typing 15 passes, while typing 16 triggers the
                    ' message, resets the text to "0", sets ErrorText and cancels validation so
                    ' focus stays in the box.
                    If qtResiPrec < CLN__STD.NTSCDec(oEd.Text) Then
                        oApp.MsgBoxInfo("Quantità resi superiore al saldo. Impossibile confermare.")
                        oEd.Text = "0"
                        oEd.ErrorText = "Quantità resi superiore al saldo"
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes slot 1's text into column tm_hhresovuoto1 as a string, then stores its integer value
    ''' in VuotiResiMod keyed by the string form of tm_hhvuoto1. Checking ContainsKey first
    ''' overwrites an existing key instead of adding it a second time. Two slots whose tm_hhvuoto
    ''' values are equal therefore share one entry, and the later edit wins. The event fires only
    ''' after validation succeeds, so a rejected quantity is never recorded.
    ''' </summary>
    Private Sub edTm_hhresovuoto1_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto1.ValidatedAndChanged
        Me.ocleBoll.dttETC.Rows(0)("tm_hhresovuoto1") = Me.edTm_hhresovuoto1.Text
        If ocleBoll.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto1"))) Then
            ocleBoll.VuotiResiMod(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto1"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto1.Text)
        Else
            ocleBoll.VuotiResiMod.Add(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto1")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto1.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 follows the same write-back and upsert as slot 1, using the tm_hhresovuoto2 and
    ''' tm_hhvuoto2 columns. Keeping the edit box, column suffix and key column in step is what
    ''' keeps the slots independent.
    ''' </summary>
    Private Sub edTm_hhresovuoto2_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto2.ValidatedAndChanged
        Me.ocleBoll.dttETC.Rows(0)("tm_hhresovuoto2") = Me.edTm_hhresovuoto2.Text
        If ocleBoll.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto2"))) Then
            ocleBoll.VuotiResiMod(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto2"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto2.Text)
        Else
            ocleBoll.VuotiResiMod.Add(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto2")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto2.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 write-back: the text goes to tm_hhresovuoto3, and its integer value is stored under
    ''' the string form of tm_hhvuoto3. A tm_hhvuoto3 value already used by another slot overwrites
    ''' that slot's entry.
    ''' </summary>
    Private Sub edTm_hhresovuoto3_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto3.ValidatedAndChanged
        Me.ocleBoll.dttETC.Rows(0)("tm_hhresovuoto3") = Me.edTm_hhresovuoto3.Text
        If ocleBoll.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto3"))) Then
            ocleBoll.VuotiResiMod(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto3"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto3.Text)
        Else
            ocleBoll.VuotiResiMod.Add(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto3")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto3.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 write-back, reading the key from tm_hhvuoto4 on the first row of dttETC, the same row
    ''' the Validating handler uses for the balance.
    ''' </summary>
    Private Sub edTm_hhresovuoto4_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto4.ValidatedAndChanged
        Me.ocleBoll.dttETC.Rows(0)("tm_hhresovuoto4") = Me.edTm_hhresovuoto4.Text
        If ocleBoll.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto4"))) Then
            ocleBoll.VuotiResiMod(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto4"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto4.Text)
        Else
            ocleBoll.VuotiResiMod.Add(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto4")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto4.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 5 write-back. The dttETC column receives the raw text while VuotiResiMod receives the
    ''' NTSCInt conversion of the same text, so the two stores hold different types for one
    ''' quantity.
    ''' </summary>
    Private Sub edTm_hhresovuoto5_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edTm_hhresovuoto5.ValidatedAndChanged
        Me.ocleBoll.dttETC.Rows(0)("tm_hhresovuoto5") = Me.edTm_hhresovuoto5.Text
        If ocleBoll.VuotiResiMod.ContainsKey(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto5"))) Then
            ocleBoll.VuotiResiMod(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto5"))) = CLN__STD.NTSCInt(Me.edTm_hhresovuoto5.Text)
        Else
            ocleBoll.VuotiResiMod.Add(CLN__STD.NTSCStr(Me.ocleBoll.dttETC.Rows(0)("tm_hhvuoto5")), CLN__STD.NTSCInt(Me.edTm_hhresovuoto5.Text))
        End If
    End Sub

End Class
