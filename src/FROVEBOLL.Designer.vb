Imports SytaVan.CLN__STD
Partial Class FROVEBOLL
  Inherits FRMVEBOLL

  Public WithEvents tlbMostoConcentrato As NTSBarButtonItem
  Public WithEvents tlbRiclassificazione As NTSBarButtonItem
  Public WithEvents tlbDichiarazioneSpum As NTSBarButtonItem
  Public WithEvents tlbFrequenti As NTSBarButtonItem
  Public WithEvents tlbTotaliTPBF As NTSBarButtonItem

  Public WithEvents ec_codhhcn As NTSGridColumn
  Public WithEvents ec_hhdescont As NTSGridColumn
  Public WithEvents ec_hhdisbase As NTSGridColumn
  Public WithEvents ec_hhstarmaf As NTSGridColumn
  Public WithEvents ec_hhcalo As NTSGridColumn
  Public WithEvents ec_hhstarimb As NTSGridColumn
  Public WithEvents ec_hhvasca As NTSGridColumn
  Public WithEvents ec_hhcapacita As NTSGridColumn
  Public WithEvents ec_hhstarmaf2 As NTSGridColumn
  Public WithEvents ec_hhcuvee As NTSGridColumn
  Public WithEvents ec_hhstarfriz As NTSGridColumn
  Public WithEvents ec_hhstarspum As NTSGridColumn
  Public WithEvents ec_hhstarmcr As NTSGridColumn
  Public WithEvents ec_hhnatcolli As NTSGridColumn
  Public WithEvents ec_hhmanip As NTSGridColumn
  Public WithEvents ec_hhzonavit As NTSGridColumn
  Public WithEvents ec_hhparmcr As NTSGridColumn
  Public WithEvents ec_hhmassavol As NTSGridColumn
  Public WithEvents ec_hhstarvin As NTSGridColumn
  Public WithEvents ec_hhfltelematico As NTSGridColumn
  Public WithEvents ec_hhrifrigatpbf As NTSGridColumn
  Public WithEvents ec_hhelencovasi As NTSGridColumn
  Public WithEvents ec_hhalcolpot As NTSGridColumn
  Public WithEvents ec_hhalcoleff As NTSGridColumn
  Public WithEvents ec_hhalcoltot As NTSGridColumn
  Public WithEvents xx_hhcalcolotpbf As NTSGridColumn

End Class
