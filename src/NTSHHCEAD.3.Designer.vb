Partial Class NTSHHCEAD
  Inherits SOLNONEXUserControl

  Public WithEvents edDestinatarioNumeroCivico As SOLNONEXTextBoxStr
  Public WithEvents cbDestinatarioLinguaDescrizioni As SOLNONEXComboBox
  Public WithEvents edDestinatarioCitta As SOLNONEXTextBoxStr
  Public WithEvents edDestinatarioCap As SOLNONEXTextBoxStr
  Public WithEvents edDestinatarioIndirizzo As SOLNONEXTextBoxStr
  Public WithEvents lbDestinatarioCitta As SOLNONEXLabel
  Public WithEvents lbDestinatarioNumeroCivico As SOLNONEXLabel
  Public WithEvents lbDestinatarioLinguaDescrizioni As SOLNONEXLabel
  Public WithEvents lbDestinatarioCap As SOLNONEXLabel
  Public WithEvents lbDestinatarioIndirizzo As SOLNONEXLabel
  Public WithEvents edDestinatarioDenominazione As SOLNONEXTextBoxStr
  Public WithEvents lbDestinatarioDenominazione As SOLNONEXLabel
  Public WithEvents cbLuogoDestinazioneLinguaDescrizioni As SOLNONEXComboBox
  Public WithEvents edLuogoDestinazioneCitta As SOLNONEXTextBoxStr
  Public WithEvents edLuogoDestinazioneCap As SOLNONEXTextBoxStr
  Public WithEvents edLuogoDestinazioneNumeroCivico As SOLNONEXTextBoxStr
  Public WithEvents edLuogoDestinazioneIndirizzo As SOLNONEXTextBoxStr
  Public WithEvents lbLuogoDestinazioneCitta As SOLNONEXLabel
  Public WithEvents lbLuogoDestinazioneNumeroCivico As SOLNONEXLabel
  Public WithEvents lbLuogoDestinazioneLinguaDescrizioni As SOLNONEXLabel
  Public WithEvents lbLuogoDestinazioneCap As SOLNONEXLabel
  Public WithEvents lbLuogoDestinazioneIndirizzo As SOLNONEXLabel
  Public WithEvents edLuogoDestinazioneDenominazione As SOLNONEXTextBoxStr
  Public WithEvents lbLuogoDestinazioneDenominazione As SOLNONEXLabel
  Public WithEvents lbDestinatarioStato As SOLNONEXLabel
  Public WithEvents edDestinatarioStato As SOLNONEXTextBoxStr
  Public WithEvents lbxx_DestinatarioStato As SOLNONEXLabel
  Public WithEvents lbLuogoDestinazioneStato As SOLNONEXLabel
  Public WithEvents edLuogoDestinazioneStato As SOLNONEXTextBoxStr
  Public WithEvents lbxx_LuogoDestinazioneStato As SOLNONEXLabel
  Public WithEvents edxx_hhnumfat As SOLNONEXTextBoxStr

End Class
