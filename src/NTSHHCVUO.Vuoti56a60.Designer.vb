Partial Class NTSHHCVUO
    Inherits NTSUserControl

    Public WithEvents edTm_hhresovuoto58 As NTSTextBoxNum
    Public WithEvents lbTm_hhdesvuoto58 As NTSLabel
    Public WithEvents edTm_hhresovuoto57 As NTSTextBoxNum
    Public WithEvents lbXx_precedentiV60 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto56 As NTSLabel
    Public WithEvents lbTm_hhdesvuoto57 As NTSLabel
    Public WithEvents edTm_hhresovuoto56 As NTSTextBoxNum
End Class
