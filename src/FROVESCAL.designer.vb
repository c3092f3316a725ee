Partial Class FROVESCAL
    Inherits SytaVan.FRMVESCAL

    Public WithEvents ec_hhcalo As SytaVan.NTSGridColumn
    Public WithEvents ec_hhstarimb As SytaVan.NTSGridColumn
    Public WithEvents ec_hhvasca As SytaVan.NTSGridColumn
    Public WithEvents ec_hhcapacita As SytaVan.NTSGridColumn
    Public WithEvents ec_hhcuvee As SytaVan.NTSGridColumn
    Public WithEvents ec_hhparmcr As SytaVan.NTSGridColumn
    Public WithEvents ec_hhelencovasi As SytaVan.NTSGridColumn
    Public WithEvents ec_hhalcolpot As SytaVan.NTSGridColumn
    Public WithEvents ec_hhalcoleff As SytaVan.NTSGridColumn
    Public WithEvents ec_hhalcoltot As SytaVan.NTSGridColumn

    Public Overrides Sub InitializeComponent()
        MyBase.InitializeComponent()
        Me.ec_hhcalo = New SytaVan.NTSGridColumn
        Me.ec_hhstarimb = New SytaVan.NTSGridColumn
        Me.ec_hhvasca = New SytaVan.NTSGridColumn
        Me.ec_hhcapacita = New SytaVan.NTSGridColumn
        Me.ec_hhcuvee = New SytaVan.NTSGridColumn
        Me.ec_hhparmcr = New SytaVan.NTSGridColumn
        Me.ec_hhelencovasi = New SytaVan.NTSGridColumn
        Me.ec_hhalcolpot = New SytaVan.NTSGridColumn
        Me.ec_hhalcoleff = New SytaVan.NTSGridColumn
        Me.ec_hhalcoltot = New SytaVan.NTSGridColumn
        '
        'ec_hhstarimb
        '
        Me.ec_hhstarimb.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarimb.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarimb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhstarimb.Caption = "St. def. reg. imb."
        Me.ec_hhstarimb.Enabled = True
        Me.ec_hhstarimb.FieldName = "ec_hhstarimb"
        Me.ec_hhstarimb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarimb.Name = "ec_hhstarimb"
        Me.ec_hhstarimb.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemText = Nothing
        Me.ec_hhstarimb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarimb.OptionsFilter.AllowFilter = False
        Me.ec_hhstarimb.Visible = True
        Me.ec_hhstarimb.VisibleIndex = 201
        '
        'ec_hhcalo
        '
        Me.ec_hhcalo.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcalo.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcalo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhcalo.Caption = "Cali/perdite imb."
        Me.ec_hhcalo.Enabled = True
        Me.ec_hhcalo.FieldName = "ec_hhcalo"
        Me.ec_hhcalo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcalo.Name = "ec_hhcalo"
        Me.ec_hhcalo.NTSRepositoryComboBox = Nothing
        Me.ec_hhcalo.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcalo.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcalo.NTSRepositoryItemText = Nothing
        Me.ec_hhcalo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcalo.OptionsFilter.AllowFilter = False
        Me.ec_hhcalo.Visible = True
        Me.ec_hhcalo.VisibleIndex = 202
        '
        'ec_hhvasca
        '
        Me.ec_hhvasca.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhvasca.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhvasca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhvasca.Caption = "Num. vasca"
        Me.ec_hhvasca.Enabled = True
        Me.ec_hhvasca.FieldName = "ec_hhvasca"
        Me.ec_hhvasca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhvasca.Name = "ec_hhvasca"
        Me.ec_hhvasca.NTSRepositoryComboBox = Nothing
        Me.ec_hhvasca.NTSRepositoryItemCheck = Nothing
        Me.ec_hhvasca.NTSRepositoryItemMemo = Nothing
        Me.ec_hhvasca.NTSRepositoryItemText = Nothing
        Me.ec_hhvasca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhvasca.OptionsFilter.AllowFilter = False
        Me.ec_hhvasca.Visible = True
        Me.ec_hhvasca.VisibleIndex = 203
        '
        'ec_hhelencovasi
        '
        Me.ec_hhelencovasi.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhelencovasi.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhelencovasi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhelencovasi.Caption = "Elenco vasche"
        Me.ec_hhelencovasi.Enabled = True
        Me.ec_hhelencovasi.FieldName = "ec_hhelencovasi"
        Me.ec_hhelencovasi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhelencovasi.Name = "ec_hhelencovasi"
        Me.ec_hhelencovasi.NTSRepositoryComboBox = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemCheck = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemMemo = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemText = Nothing
        Me.ec_hhelencovasi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhelencovasi.OptionsFilter.AllowFilter = False
        Me.ec_hhelencovasi.Visible = True
        Me.ec_hhelencovasi.VisibleIndex = 204
        '
        'ec_hhcapacita
        '
        Me.ec_hhcapacita.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcapacita.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcapacita.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhcapacita.Caption = "Capacità per imb."
        Me.ec_hhcapacita.Enabled = True
        Me.ec_hhcapacita.FieldName = "ec_hhcapacita"
        Me.ec_hhcapacita.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcapacita.Name = "ec_hhcapacita"
        Me.ec_hhcapacita.NTSRepositoryComboBox = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemText = Nothing
        Me.ec_hhcapacita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcapacita.OptionsFilter.AllowFilter = False
        Me.ec_hhcapacita.Visible = True
        Me.ec_hhcapacita.VisibleIndex = 205
        '
        'ec_hhcuvee
        '
        Me.ec_hhcuvee.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcuvee.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcuvee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhcuvee.Caption = "Nr. partita Cuvee"
        Me.ec_hhcuvee.Enabled = True
        Me.ec_hhcuvee.FieldName = "ec_hhcuvee"
        Me.ec_hhcuvee.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcuvee.Name = "ec_hhcuvee"
        Me.ec_hhcuvee.NTSRepositoryComboBox = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemText = Nothing
        Me.ec_hhcuvee.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcuvee.OptionsFilter.AllowFilter = False
        Me.ec_hhcuvee.Visible = True
        Me.ec_hhcuvee.VisibleIndex = 206
        '
        'ec_hhparmcr
        '
        Me.ec_hhparmcr.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhparmcr.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhparmcr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhparmcr.Caption = "Nr. partita MCR"
        Me.ec_hhparmcr.Enabled = True
        Me.ec_hhparmcr.FieldName = "ec_hhparmcr"
        Me.ec_hhparmcr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhparmcr.Name = "ec_hhparmcr"
        Me.ec_hhparmcr.NTSRepositoryComboBox = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemCheck = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemMemo = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemText = Nothing
        Me.ec_hhparmcr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhparmcr.OptionsFilter.AllowFilter = False
        Me.ec_hhparmcr.Visible = True
        Me.ec_hhparmcr.VisibleIndex = 207
        '
        'ec_hhalcolpot
        '
        Me.ec_hhalcolpot.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcolpot.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcolpot.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhalcolpot.Caption = "Grado alcol pot."
        Me.ec_hhalcolpot.Enabled = True
        Me.ec_hhalcolpot.FieldName = "ec_hhalcolpot"
        Me.ec_hhalcolpot.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcolpot.Name = "ec_hhalcolpot"
        Me.ec_hhalcolpot.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemText = Nothing
        Me.ec_hhalcolpot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcolpot.OptionsFilter.AllowFilter = False
        Me.ec_hhalcolpot.Visible = False
        Me.ec_hhalcolpot.VisibleIndex = 208
        '
        'ec_hhalcoleff
        '
        Me.ec_hhalcoleff.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcoleff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcoleff.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhalcoleff.Caption = "Grado alcol eff."
        Me.ec_hhalcoleff.Enabled = True
        Me.ec_hhalcoleff.FieldName = "ec_hhalcoleff"
        Me.ec_hhalcoleff.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcoleff.Name = "ec_hhalcoleff"
        Me.ec_hhalcoleff.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemText = Nothing
        Me.ec_hhalcoleff.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcoleff.OptionsFilter.AllowFilter = False
        Me.ec_hhalcoleff.Visible = False
        Me.ec_hhalcoleff.VisibleIndex = 209
        '
        'ec_hhalcoltot
        '
        Me.ec_hhalcoltot.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcoltot.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcoltot.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ec_hhalcoltot.Caption = "Grado alcol tot."
        Me.ec_hhalcoltot.Enabled = True
        Me.ec_hhalcoltot.FieldName = "ec_hhalcoltot"
        Me.ec_hhalcoltot.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcoltot.Name = "ec_hhalcoltot"
        Me.ec_hhalcoltot.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemText = Nothing
        Me.ec_hhalcoltot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcoltot.OptionsFilter.AllowFilter = False
        Me.ec_hhalcoltot.Visible = False
        Me.ec_hhalcoltot.VisibleIndex = 210
        '
        'grvRighe
        '
        Me.grvRighe.Columns.Add(Me.ec_hhcalo)
        Me.grvRighe.Columns.Add(Me.ec_hhstarimb)
        Me.grvRighe.Columns.Add(Me.ec_hhvasca)
        Me.grvRighe.Columns.Add(Me.ec_hhelencovasi)
        Me.grvRighe.Columns.Add(Me.ec_hhcapacita)
        Me.grvRighe.Columns.Add(Me.ec_hhcuvee)
        Me.grvRighe.Columns.Add(Me.ec_hhparmcr)
        Me.grvRighe.Columns.Add(Me.ec_hhalcolpot)
        Me.grvRighe.Columns.Add(Me.ec_hhalcoleff)
        Me.grvRighe.Columns.Add(Me.ec_hhalcoltot)


    End Sub
End Class
