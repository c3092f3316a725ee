' Declares the child controls of the NTSHHCVUO user control as public WithEvents fields and
' releases its component container when the control is disposed. Because the fields are
' WithEvents, Handles clauses on them follow any reassignment of a field, and being public, other
' code can read or replace each control directly.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Partial Class NTSHHCVUO
    Inherits NTSUserControl

    'UserControl esegue la pulizia della lista dei componenti.
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Try/Finally makes base disposal run even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), and the
            ' Nothing check skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal comes last, after the container has been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' This is the only numeric text box declared here, and it sits apart from the numbered label
    ''' series below.
    ''' </summary>
    Public WithEvents edTm_hhresovuoto43 As NTSTextBoxNum
    ''' <summary>
    ''' The panel and flow layout panel are declared as a pair, so a change to one likely concerns
    ''' the other.
    ''' </summary>
    Public WithEvents PN15GVUO As NTSPanel
    Public WithEvents FL15GVUO As NTSFlowLayoutPanel

    ''' <summary>
    ''' The eight group boxes run from fmVuoti to fmVuoti8, and only the first has no numeric
    ''' suffix.
    ''' </summary>
    Public WithEvents fmVuoti As NTSGroupBox
    Public WithEvents fmVuoti2 As NTSGroupBox
    Public WithEvents fmVuoti3 As NTSGroupBox
    Public WithEvents fmVuoti4 As NTSGroupBox
    Public WithEvents fmVuoti5 As NTSGroupBox
    Public WithEvents fmVuoti6 As NTSGroupBox
    Public WithEvents fmVuoti7 As NTSGroupBox
    Public WithEvents fmVuoti8 As NTSGroupBox
    ''' <summary>
    ''' The articoli, precedente, consegnati, resi and saldo labels repeat unsuffixed and with
    ''' suffixes 4, 5, 6 and 8, and lbXx_vuotideposito has no numbered copies. Suffix 5 is declared
    ''' in a different order, which changes nothing at run time.
    ''' </summary>
    Public WithEvents lbXx_articoli As NTSLabel
    Public WithEvents lbXx_precedente As NTSLabel
    Public WithEvents lbXx_consegnati As NTSLabel
    Public WithEvents lbXx_resi As NTSLabel
    Public WithEvents lbXx_saldo As NTSLabel
    Public WithEvents lbXx_vuotideposito As NTSLabel
    Public WithEvents lbXx_articoli8 As NTSLabel
    Public WithEvents lbXx_precedente8 As NTSLabel
    Public WithEvents lbXx_consegnati8 As NTSLabel
    Public WithEvents lbXx_resi8 As NTSLabel
    Public WithEvents lbXx_saldo8 As NTSLabel
    Public WithEvents lbXx_articoli4 As NTSLabel
    Public WithEvents lbXx_precedente4 As NTSLabel
    Public WithEvents lbXx_consegnati4 As NTSLabel
    Public WithEvents lbXx_resi4 As NTSLabel
    Public WithEvents lbXx_saldo4 As NTSLabel
    Public WithEvents lbXx_articoli5 As NTSLabel
    Public WithEvents lbXx_precedente5 As NTSLabel
    Public WithEvents lbXx_saldo5 As NTSLabel
    Public WithEvents lbXx_consegnati5 As NTSLabel
    Public WithEvents lbXx_resi5 As NTSLabel
    Public WithEvents lbXx_articoli6 As NTSLabel
    Public WithEvents lbXx_precedente6 As NTSLabel
    Public WithEvents lbXx_consegnati6 As NTSLabel
    Public WithEvents lbXx_resi6 As NTSLabel
    Public WithEvents lbXx_saldo6 As NTSLabel
    ''' <summary>
    ''' The hhvuoto, hhdesvuoto and hhconsvuoto labels form three parallel series, numbered 1
    ''' through 10.
    ''' </summary>
    Public WithEvents lbTm_hhvuoto1 As NTSLabel
    Public WithEvents lbTm_hhvuoto2 As NTSLabel
    Public WithEvents lbTm_hhvuoto3 As NTSLabel
    Public WithEvents lbTm_hhvuoto4 As NTSLabel
    Public WithEvents lbTm_hhvuoto5 As NTSLabel
    Public WithEvents lbTm_hhvuoto6 As NTSLabel
    Public WithEvents lbTm_hhvuoto7 As NTSLabel
    Public WithEvents lbTm_hhvuoto8 As NTSLabel
    Public WithEvents lbTm_hhvuoto9 As NTSLabel
    Public WithEvents lbTm_hhvuoto10 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto1 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto2 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto3 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto4 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto5 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto6 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto7 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto8 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto9 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto10 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto1 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto2 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto3 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto4 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto5 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto6 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto7 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto8 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto9 As NTSLabel
    Public WithEvents lbTm_hhconsvuoto10 As NTSLabel
    ''' <summary>
    ''' The consegnatiV labels stop at 8 rather than 10, unlike the three series above.
    ''' </summary>
    Public WithEvents lbXx_consegnatiV1 As NTSLabel
    Public WithEvents lbXx_consegnatiV2 As NTSLabel
    Public WithEvents lbXx_consegnatiV3 As NTSLabel
    Public WithEvents lbXx_consegnatiV4 As NTSLabel
    Public WithEvents lbXx_consegnatiV5 As NTSLabel
    Public WithEvents lbXx_consegnatiV6 As NTSLabel
    Public WithEvents lbXx_consegnatiV7 As NTSLabel
    Public WithEvents lbXx_consegnatiV8 As NTSLabel
End Class
