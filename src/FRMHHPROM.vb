' Edits the points-promotion rows of a document and shows the document's merchandise total, its
' summed points and the points needed. Init sets the menu, application and company and builds the
' form. InitEntity must then attach the document entity, because Load reads it. Load sets up the
' controls, asks the entity to fill the shared DataSet, binds the grid to the MOVHHPROMO table and
' computes the totals. Closing the form, updating a row and the save button all go through Salva.
' Salva commits the current grid row through the entity, or restores it.
Option Strict Off
Option Explicit On

''' <summary>
''' Classe per il dettaglio delle promozioni a punti.
''' </summary>
''' <remarks></remarks>
Partial Public Class FRMHHPROM
    Inherits FRM__CHIL
    ''--- Variabili utilizzate dal controller
    Public Shadows oCleBoll As CLFVEBOLL
    ''--- Variabili utilizzate dall'interfaccia grafica
    Public Shadows oCallParams As CLE__CLDP
    ''' <summary>
    ''' Holds the MOVHHPROMO table that oCleBoll.PromoApri fills during Load. The grid binding and
    ''' the points total both read from it.
    ''' </summary>
    Public ds As New DataSet
    ''' <summary>
    ''' Binds the grid to MOVHHPROMO. Its Position and Filter are passed to PromoRipristina to pick
    ''' the row to restore.
    ''' </summary>
    Public dcPromo As New BindingSource
    ''' <summary>
    ''' Start of the title label, set by the caller before Load. If it is empty, the title begins
    ''' with " n° ".
    ''' </summary>
    Public TipoDoc As String
    ''' <summary>
    ''' Must run before Load, since InitControls uses oMenu and oApp. An empty Ditta falls back to
    ''' the application's company. MinimumSize is copied after InitializeComponent, so the designed
    ''' size becomes the smallest allowed.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        ''---
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param '' parametri del chiamante
        ''---
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        ''---
        GctlTipoDoc = ""
        InitializeComponent()
        ''---
        Me.MinimumSize = Me.Size
        ''---
        Return True
    End Function
    ''' <summary>
    ''' Must be called before the form loads, because Load uses oCleBoll without a null check. It
    ''' also subscribes the form to the entity's RemoteEvent.
    ''' </summary>
    Public Overridable Overloads Sub InitEntity(ByRef cleBoll As CLEVEBOLL)
        oCleBoll = cleBoll
        AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub
    Public Overridable Overloads Sub InitControls()
        ''----BeginInit()
        ''----
        InitControlsBeginEndInit(Me, False)
        ''----
        Try
            ' This inner Try means a missing or unreadable image file only leaves a button without
            ' its icon, and the rest of the setup still runs.
            Try
                Me.tlbSalva.Glyph = System.Drawing.Image.FromFile(oApp.ChildImageDir & "\save.png")
                Me.tlbRipristina.Glyph = System.Drawing.Image.FromFile(oApp.ChildImageDir & "\restore.png")
                Me.tlbZoom.Glyph = System.Drawing.Image.FromFile(oApp.ChildImageDir & "\zoom.png")
                Me.tlbGuida.Glyph = System.Drawing.Image.FromFile(oApp.ChildImageDir & "\help.png")
                Me.tlbEsci.Glyph = System.Drawing.Image.FromFile(oApp.ChildImageDir & "\exit.png")
            Catch ex As Exception
            End Try
            ''----Abilita gli hints sulla toolbar
            Me.tlbMain.NTSSetToolTip()
            ''----------------------------------------
            ''-- Init griglia dettaglio promozioni
            ''----------------------------------------
            Me.grvPromo.NTSSetParam(oMenu, "DETTAGLIO PROMOZIONI")
            ' Column limits: type and series take 1 character, year takes 4 digits, and number and
            ' points take up to 10 digits each.
            Me.mpr_tipork.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128666500754062512, "Tipo"), 1)
            Me.mpr_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828004013, "Anno"), "0", 4)
            Me.mpr_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128558581828160014, "Serie"), 1)
            Me.mpr_numdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316015, "Numero"), "0", 10)
            Me.mpr_punti.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128558581828316016, "Punti"), "0", 10)
            ''---
            Me.edImponibile.NTSSetParam(oMenu, oApp.Tr(Me, 128666391507656251, "Imponibile"), oApp.FormatImporti)
            ' Both points fields use the integer format "0". The imponibile field uses the
            ' application's amount format.
            Me.edPunti.NTSSetParam(oMenu, oApp.Tr(Me, 128666393010781254, "Totale punti"), "0")
            Me.edTarget.NTSSetParam(oMenu, oApp.Tr(Me, 128666393010781255, "Punti necessari"), "0")
            Me.grvPromo.NTSAllowInsert = True
            Me.grvPromo.DisableColumnSortFilter()
            ''--------
            ''-- Disabilita i campi readonly
            Me.edImponibile.Enabled = False
            ' Imponibile and total points are computed values, so they are read-only. The target
            ' field is not disabled here.
            Me.edPunti.Enabled = False
            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        ''----EndInit()
        InitControlsBeginEndInit(Me, True)
    End Sub
    ''' <summary>
    ''' Sums mpr_punti over every row of MOVHHPROMO into edPunti. It warns when the sum reaches the
    ''' target, but only if the target is above zero.
    ''' </summary>
    Public Sub TotalePuntiPromozione()
        Dim totalePunti As Integer = 0
        For Each row As DataRow In ds.Tables("MOVHHPROMO").Rows
            totalePunti += NTSCInt(row("mpr_punti"))
        Next row
        Me.edPunti.Text = totalePunti.ToString()
        ' Example: rows of 30, 50 and 25 give 105; with a target of 100 the message appears, and
        ' with a target of 0 it never does.
        If NTSCDec(Me.edPunti.Text) >= NTSCDec(Me.edTarget.Text) AndAlso NTSCDec(Me.edTarget.Text) > 0 Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 128776116292155000, "ATTENZIONE:" & vbCrLf & "Raggiunti i punti necessari per chiudere la promozione."))
        End If
    End Sub
    Public Overridable Sub FRMHHPROM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' Fills ds. This must happen before the binding and totals below, which all read
            ' MOVHHPROMO.
            oCleBoll.PromoApri(ds)
            ''----Imposta titolo documento
            Dim Titolo As String = Me.TipoDoc & " n° "
            ' Example: TipoDoc "Bolla", number 125 and series "A" give "Bolla n° 125/A", then "
            ' del " and the short date. A blank series drops the "/A" part.
            If oCleBoll.dttET.Rows(0)("et_serie").ToString().Trim() <> "" Then
                Titolo &= NTSCInt(oCleBoll.dttET.Rows(0)("et_numdoc")).ToString() & "/" & oCleBoll.dttET.Rows(0)("et_serie").ToString()
            Else
                Titolo &= NTSCInt(oCleBoll.dttET.Rows(0)("et_numdoc")).ToString()
            End If
            Titolo &= " del " & NTSCDate(oCleBoll.dttET.Rows(0)("et_datdoc")).ToShortDateString
            Me.lbDocumento.Text = Titolo
            ''--------
            Me.dcPromo.DataSource = ds.Tables("MOVHHPROMO")
            ' Marks the loaded rows as unchanged, so only the user's later edits count as pending
            ' changes.
            ds.AcceptChanges()
            Me.grPromo.DataSource = Me.dcPromo
            Me.edImponibile.Text = NTSCDec(oCleBoll.dttET.Rows(0)("et_totmerce")).ToString(oApp.FormatImporti)
            If ds.Tables("MOVHHPROMO").Rows.Count > 0 Then
                ' The target comes from ax_num1 of the first row only. With no rows, edTarget
                ' keeps its current text.
                Me.edTarget.Text = NTSCDec(ds.Tables("MOVHHPROMO").Rows(0)("ax_num1")).ToString("N0")
            End If
            TotalePuntiPromozione()
            ''---
            GctlSetRoules()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub FRMHHPROM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Moves focus to the grid before saving, so an edit still in another control is
            ' finished first. A failed Salva cancels the close.
            Me.grvPromo.Focus()
            If Not Salva() Then
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            Me.NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Me.Salva()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            ' Acts only when the grid has focus. The Before call can veto the restore, and then
            ' nothing is reset.
            If Me.grPromo.ContainsFocus Then
                If Not Me.grvPromo.NTSRipristinaRigaCorrenteBefore(Me.dcPromo, True) Then Exit Sub
                Me.oCleBoll.PromoRipristina(Me.dcPromo.Position, Me.dcPromo.Filter)
                Me.grvPromo.NTSRipristinaRigaCorrenteAfter()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' A failed save rejects the row update and keeps the user on the row. The points total is
    ''' recomputed only after a successful save.
    ''' </summary>
    Public Overridable Sub grvPromo_NTSBeforeRowUpdate(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvPromo.NTSBeforeRowUpdate
        Try
            If Not Salva() Then
                e.Allow = False
                Exit Sub
            Else
                TotalePuntiPromozione()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
    Public Overridable Function Salva() As Boolean
        Dim ret As Integer, res As Boolean = True
        Try
            Me.ValidaLastControl()
            ' The grid decides, from the entity's bPromoHasChanges flag, whether the row should be
            ' saved (Yes), discarded (No), kept in edit (Cancel) or skipped (Abort).
            ret = Me.grvPromo.NTSSalvaRigaCorrente(Me.dcPromo, oCleBoll.bPromoHasChanges, False)
            Select Case ret
                Case DialogResult.Yes
                    '' Rileva il contenuto dei controlli
                    If Not Me.GctlControllaOutNotEqual Then
                        ' Returns straight away when the controls' contents fail the check,
                        ' without reaching PromoSalva.
                        Return False
                    End If
                    ''--- Salva indipendentemente dal flagga modificato impostato dall'evento validating
                    If Not Me.oCleBoll.PromoSalva(False) Then
                        res = False
                    End If
                Case DialogResult.No
                    ' Discards the current row's edits by restoring it from the entity; res stays
                    ' True.
                    Me.oCleBoll.PromoRipristina(Me.dcPromo.Position, Me.dcPromo.Filter)
                Case DialogResult.Cancel
                    res = False
                ' Abort changes nothing and leaves res True, so a close or row update goes ahead.
                Case DialogResult.Abort
            End Select
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' Any exception is reported and counts as a failed save, which cancels a pending close
            ' or row update.
            res = False
        End Try
        Return res
    End Function
End Class
