Partial Class NTSHHCEAD
  Inherits NTSUserControl

  Public WithEvents edDestinatarioNumeroCivico As NTSTextBoxStr
  Public WithEvents cbDestinatarioLinguaDescrizioni As NTSComboBox
  Public WithEvents edDestinatarioCitta As NTSTextBoxStr
  Public WithEvents edDestinatarioCap As NTSTextBoxStr
  Public WithEvents edDestinatarioIndirizzo As NTSTextBoxStr
  Public WithEvents lbDestinatarioCitta As NTSLabel
  Public WithEvents lbDestinatarioNumeroCivico As NTSLabel
  Public WithEvents lbDestinatarioLinguaDescrizioni As NTSLabel
  Public WithEvents lbDestinatarioCap As NTSLabel
  Public WithEvents lbDestinatarioIndirizzo As NTSLabel
  Public WithEvents edDestinatarioDenominazione As NTSTextBoxStr
  Public WithEvents lbDestinatarioDenominazione As NTSLabel
  Public WithEvents cbLuogoDestinazioneLinguaDescrizioni As NTSComboBox
  Public WithEvents edLuogoDestinazioneCitta As NTSTextBoxStr
  Public WithEvents edLuogoDestinazioneCap As NTSTextBoxStr
  Public WithEvents edLuogoDestinazioneNumeroCivico As NTSTextBoxStr
  Public WithEvents edLuogoDestinazioneIndirizzo As NTSTextBoxStr
  Public WithEvents lbLuogoDestinazioneCitta As NTSLabel
  Public WithEvents lbLuogoDestinazioneNumeroCivico As NTSLabel
  Public WithEvents lbLuogoDestinazioneLinguaDescrizioni As NTSLabel
  Public WithEvents lbLuogoDestinazioneCap As NTSLabel
  Public WithEvents lbLuogoDestinazioneIndirizzo As NTSLabel
  Public WithEvents edLuogoDestinazioneDenominazione As NTSTextBoxStr
  Public WithEvents lbLuogoDestinazioneDenominazione As NTSLabel
  Public WithEvents lbDestinatarioStato As NTSLabel
  Public WithEvents edDestinatarioStato As NTSTextBoxStr
  Public WithEvents lbxx_DestinatarioStato As NTSLabel
  Public WithEvents lbLuogoDestinazioneStato As NTSLabel
  Public WithEvents edLuogoDestinazioneStato As NTSTextBoxStr
  Public WithEvents lbxx_LuogoDestinazioneStato As NTSLabel
  Public WithEvents edxx_hhnumfat As NTSTextBoxStr

End Class
