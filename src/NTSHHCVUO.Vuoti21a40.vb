Partial Class NTSHHCVUO
  Inherits NTSUserControl

#Region "varSaldo"
  ''' <summary>
  ''' WithEvents lets handlers in this class attach through a Handles clause. Assigning another
  ''' label to the field moves those handlers to the new label and detaches them from the old one.
  ''' </summary>
  Public WithEvents lbXx_saldoQ24 As NTSLabel
  ''' <summary>
  ''' The Q series in this region runs from 24 to 30, seven fields counting lbXx_saldoQ24 above,
  ''' while the V series that follows runs from 21 to 30, so a Q label and a V label share a number
  ''' only from 24 upward.
  ''' </summary>
  Public WithEvents lbXx_saldoQ25 As NTSLabel
  Public WithEvents lbXx_saldoQ26 As NTSLabel
  Public WithEvents lbXx_saldoQ27 As NTSLabel
  Public WithEvents lbXx_saldoQ28 As NTSLabel
  Public WithEvents lbXx_saldoQ29 As NTSLabel
  Public WithEvents lbXx_saldoQ30 As NTSLabel
  ''' <summary>
  ''' Each of these fields is Nothing until a label is assigned to it; reading a member such as Text
  ''' before then throws a NullReferenceException, and a handler bound to the field through a
  ''' Handles clause never runs until that assignment.
  ''' </summary>
  Public WithEvents lbXx_saldoV21 As NTSLabel
  Public WithEvents lbXx_saldoV22 As NTSLabel
  Public WithEvents lbXx_saldoV23 As NTSLabel
  Public WithEvents lbXx_saldoV24 As NTSLabel
  Public WithEvents lbXx_saldoV25 As NTSLabel
  Public WithEvents lbXx_saldoV26 As NTSLabel
  Public WithEvents lbXx_saldoV27 As NTSLabel
  Public WithEvents lbXx_saldoV28 As NTSLabel
  Public WithEvents lbXx_saldoV29 As NTSLabel
  Public WithEvents lbXx_saldoV30 As NTSLabel
#End Region

#Region "varArticoli"
  ''' <summary>
  ''' These are public fields, so code outside the class can read or replace them. Renaming one
  ''' means updating every outside reference as well.
  ''' </summary>
  Public WithEvents lbXx_articoli7 As NTSLabel
  ''' <summary>
  ''' All five labels in this region share the suffix 7 and are separate fields rather than an
  ''' array, so each one has to be referenced by its own name.
  ''' </summary>
  Public WithEvents lbXx_precedente7 As NTSLabel
  Public WithEvents lbXx_consegnati7 As NTSLabel
  Public WithEvents lbXx_resi7 As NTSLabel
  Public WithEvents lbXx_saldo7 As NTSLabel
#End Region

#Region "varVuoto"
  ''' <summary>
  ''' The series from here to lbTm_hhconsvuoto40 each number their labels 31 to 40, ten per series.
  ''' </summary>
  Public WithEvents lbTm_hhvuoto31 As NTSLabel
  Public WithEvents lbTm_hhvuoto32 As NTSLabel
  Public WithEvents lbTm_hhvuoto33 As NTSLabel
  Public WithEvents lbTm_hhvuoto34 As NTSLabel
  Public WithEvents lbTm_hhvuoto35 As NTSLabel
  Public WithEvents lbTm_hhvuoto36 As NTSLabel
  Public WithEvents lbTm_hhvuoto37 As NTSLabel
  Public WithEvents lbTm_hhvuoto38 As NTSLabel
  Public WithEvents lbTm_hhvuoto39 As NTSLabel
  Public WithEvents lbTm_hhvuoto40 As NTSLabel

  Public WithEvents lbTm_hhdesvuoto31 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto32 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto33 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto34 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto35 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto36 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto37 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto38 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto39 As NTSLabel
  Public WithEvents lbTm_hhdesvuoto40 As NTSLabel

  ''' <summary>
  ''' Like the two series above, this one keeps the 31 to 40 numbering, so labels in different
  ''' series that carry the same number can be matched by their shared suffix.
  ''' </summary>
  Public WithEvents lbTm_hhprecvuoto31 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto32 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto33 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto34 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto35 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto36 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto37 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto38 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto39 As NTSLabel
  Public WithEvents lbTm_hhprecvuoto40 As NTSLabel

  ''' <summary>
  ''' Assigning Nothing to any of these WithEvents fields detaches the handlers bound through
  ''' Handles clauses without attaching them elsewhere, and that assignment does not dispose the
  ''' label itself.
  ''' </summary>
  Public WithEvents lbTm_hhconsvuoto31 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto32 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto33 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto34 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto35 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto36 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto37 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto38 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto39 As NTSLabel
  Public WithEvents lbTm_hhconsvuoto40 As NTSLabel

  ''' <summary>
  ''' This series also runs from 31 to 40, ten fields, though its names use the lbXx prefix with a V
  ''' before the number rather than the lbTm pattern above.
  ''' </summary>
  Public WithEvents lbXx_consegnatiV31 As NTSLabel
  Public WithEvents lbXx_consegnatiV32 As NTSLabel
  Public WithEvents lbXx_consegnatiV33 As NTSLabel
  Public WithEvents lbXx_consegnatiV34 As NTSLabel
  Public WithEvents lbXx_consegnatiV35 As NTSLabel
  Public WithEvents lbXx_consegnatiV36 As NTSLabel
  Public WithEvents lbXx_consegnatiV37 As NTSLabel
  Public WithEvents lbXx_consegnatiV38 As NTSLabel
  Public WithEvents lbXx_consegnatiV39 As NTSLabel
  Public WithEvents lbXx_consegnatiV40 As NTSLabel

  ''' <summary>
  ''' This file declares the precedentiV series only for 31 to 33, three fields, so unlike the other
  ''' series in this region it has no counterpart here for 34 to 40.
  ''' </summary>
  Public WithEvents lbXx_precedentiV31 As NTSLabel
  Public WithEvents lbXx_precedentiV32 As NTSLabel
  Public WithEvents lbXx_precedentiV33 As NTSLabel
#End Region

End Class
