' Extends the inherited form with a typed, cached view of oCleBoll as CLFVEBOLL, and declares
' extra tab pages, panels, group boxes, labels, text boxes, a check box and a button as WithEvents
' fields.
Imports SytaVan.CLN__STD

Partial Public Class FROVEBOLL
  Inherits FRMVEBOLL

  Public _oClfBoll As CLFVEBOLL

  ''' <summary>
  ''' The first Get casts oCleBoll with CType and caches it, and later Gets return the cache. If
  ''' oCleBoll is Nothing, the cache stays Nothing and the cast is retried next time. An object of
  ''' another type makes CType throw.
  ''' </summary>
  Public Property oClfBoll As CLFVEBOLL
    Get
      If _oClfBoll Is Nothing Then
        _oClfBoll = CType(oCleBoll, CLFVEBOLL)
      End If
      Return _oClfBoll
    End Get
    Set(ByVal value As CLFVEBOLL)
      ' Assigning Nothing clears the cache, so the next Get casts oCleBoll again.
      _oClfBoll = value
    End Set
  End Property

  ''' <summary>
  ''' These counters start at zero, and nothing in this class changes them.
  ''' </summary>
  Private NumTabEAD As Int32 = 0
  Private NumTabDA As Int32 = 0
  Private NumTabVuoti As Int32 = 0

  ''' <summary>
  ''' WithEvents lets Handles clauses bind to each control once an instance is assigned.
  ''' </summary>
  Public WithEvents TabPageEAD As NTSTabPage
  Public WithEvents pnPageEAD As NTSPanel
  Public WithEvents cePageEAD As NTSHHCEAD
  Public WithEvents TabPageCMR As NTSTabPage
  Public WithEvents pnPageCMR As NTSPanel
  Public WithEvents cePageCMR As NTSHHCCMR
  Public WithEvents TabPageVuoti As NTSTabPage
  Public WithEvents pnPageVuoti As NTSPanel
  Public WithEvents cePageVuoti As NTSHHCVUO
  Public WithEvents fm15Gradi As NTSGroupBox
  Public WithEvents fm15GImpostazioniTPBF As NTSGroupBox
  Public WithEvents lbImpostazioniTPBF As NTSLabel
  Public WithEvents cmdCambiaSequenzaTPBF As NTSButton
  Public WithEvents lbEt_codhhod As NTSLabel
  Public WithEvents edEt_codhhod As NTSTextBoxStr
  Public WithEvents lbXx_codhhod As NTSLabel
  Public WithEvents ckEt_hhcommittente As NTSCheckBox
  Public WithEvents lbEt_hhcontocommit As NTSLabel
  Public WithEvents edEt_hhcontocommit As NTSTextBoxNum
  Public WithEvents lbXx_hhcontocommit As NTSLabel
  Public WithEvents lbEt_hhnumerogiustificativo As NTSLabel
  Public WithEvents edEt_hhnumerogiustificativo As NTSTextBoxStr
  Public WithEvents lbEt_hhaggcontrop As NTSLabel
  Public WithEvents edEt_hhaggcontrop As NTSTextBoxNum
  Public WithEvents lbEt_hhprogdis As NTSLabel
  Public WithEvents edEt_hhprogdis As NTSTextBoxNum
  Public WithEvents edEt_hhseqdis As NTSTextBoxNum

End Class
