' A user control with eight edit fields whose captions are translated through oApp.Tr. NTSSetParam
' stores the menu, application, field name and call parameters, finds the hosting FRM__CHIL form,
' then runs InitControls and ApplicaConfUI. It must be called before InitControls, which uses
' oMenu and oParent. Entity events are passed on to the parent form.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__APP.ModuliEnum

Partial Public Class NTSHHCCMR
    Inherits SytaVan.NTSUserControl
    Public oCallParams As CLE__CLDP
    Public oParent As FRM__CHIL

    Public Overridable Sub InitControls()
        ' This call sits outside the Try, so if oParent is Nothing the error goes up to
        ' NTSSetParam's handler.
        oParent.InitControlsBeginEndInit(Me, False)
        Try
            Try
            Catch ex As Exception
            End Try

            FL15GCMR.NTSSetParam(oMenu, "FL15GCMR")

            ' Each field gets a translated caption (numeric key plus default text), a maximum
            ' length of 20, 21 or 30, and True.
            edEt_hhda.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790983, "Numero D.A."), 21, True)
            edEt_hhdamezzo.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790984, "Mezzo di trasporto"), 20, True)
            edEt_hhdatarga.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790985, "Targa"), 20, True)
            edEt_hhdacond.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790986, "Conducente"), 30, True)
            edEt_hhdaindir.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790987, "Indirizzo"), 30, True)
            edEt_hhcmrnumero.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790988, "Numero CMR"), 20, True)
            edEt_hhcmrmotrice.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790989, "Targa motrice"), 20, True)
            edEt_hhcmrrimorchio.NTSSetParam(oMenu, oApp.Tr(Me, 129055174941790990, "Targa rimorchio"), 20, True)

            edEt_hhda.NTSForzaVisZoom = False
            edEt_hhdamezzo.NTSForzaVisZoom = False
            edEt_hhdatarga.NTSForzaVisZoom = False
            edEt_hhdacond.NTSForzaVisZoom = False
            edEt_hhdaindir.NTSForzaVisZoom = False
            edEt_hhcmrnumero.NTSForzaVisZoom = False
            edEt_hhcmrmotrice.NTSForzaVisZoom = False
            edEt_hhcmrrimorchio.NTSForzaVisZoom = False
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
        ' Runs even after an error, because the Catch above handles it; this closes the begin/end
        ' pair opened at the start.
        oParent.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Sub NTSSetParam(ByRef Menu As CLE__MENU, ByVal NomeCampo As String, ByVal ChildChiamante As String, ByRef Param As CLE__CLDP)
        Try
            ' Order matters: oApp is read from oMenu, and oParent must be set before InitControls
            ' uses it.
            oMenu = Menu
            oApp = oMenu.oApp
            strNomeCampo = NomeCampo
            oCallParams = Param
            ' If the control is not on a form, FindForm returns Nothing, so oParent stays Nothing.
            oParent = CType(FindForm(), FRM__CHIL)
            InitControls()
            ApplicaConfUI()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Sub New()
        MyBase.New()
        ' oParent stays Nothing until NTSSetParam runs.
        oParent = Nothing
        ' La chiamata è richiesta da Progettazione
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
    End Sub

    ''' <summary>
    ''' Ricopio il codice per compatibilità con vecchi programmi forms
    ''' </summary>
    Public Sub GestisciEventiEntity(ByVal sender As System.Object, ByRef e As SytaVan.NTSEventArgs)
        ' If NTSSetParam has not run, oParent is Nothing and the error goes to GestErr.
        Try
            ' Gestione degli eventi dell'entity non gestiti dalla UI base:
            ' vengono passati al modulo chiamante
            oParent.GestisciEventiEntity(sender, e)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
End Class
