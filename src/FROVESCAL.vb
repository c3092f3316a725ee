' Adds extra HH fields to the FRMVESCAL form: InitControls sets each field's translated caption,
' format, length and bounds after the base setup, and entering the grRighe grid hides two of them.
' The base InitControlsBeginEndInit calls bracket this setup, and errors go to GestErr.
#Region "Imports"

Imports System
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns

#End Region

#Region "Classe FROVESCAL"

Partial Public Class FROVESCAL
    Inherits FRMVESCAL

#Region " Codice Generato "

#Region " NTSColumn "

#End Region

    Public Overrides Sub InitControls()
        MyBase.InitControls()
        ' The closing InitControlsBeginEndInit(Me, True) sits after the Try block, so it still
        ' runs when GestErr handles a failed parameter call.
        MyBase.InitControlsBeginEndInit(Me, False)
        '
        Try

            ec_hhstarimb.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129048474966631462, "Stampato su Reg. imbott."), "S", "N")

            ec_hhcalo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161466, "Calo per imb."), oApp.FormatQta, 8, 0, 999999)

            ec_hhcapacita.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161467, "Capacità per imb."), oApp.FormatQta, 8, 0, 999999)

            ' Whole-number vessel field with the ZOOMTABHHVA lookup attached.
            ec_hhvasca.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476141161468, "Num. vasca imb."), "0", 4, 0, 9999)
            ec_hhvasca.NTSSetParamZoom("ZOOMTABHHVA")


            ec_hhcuvee.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921469, "Nr. partita Cuvee"), 12, True)
            ec_hhparmcr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476271921473, "Nr. partita MCR"), 12, True)

            ec_hhelencovasi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129048476141161477, "Elenco vasche"), 100, True)

            ' The three alcohol grades share the "##0.00" format and a 0 to 100 bound.
            ec_hhalcolpot.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921479, "Grado alcol pot."), "##0.00", 6, 0, 100)
            ec_hhalcoleff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921480, "Grado alcol eff."), "##0.00", 6, 0, 100)
            ec_hhalcoltot.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476271921481, "Grado alcol tot."), "##0.00", 6, 0, 100)

        Catch Ex As Exception
            Call GestErr(Ex, Me, "")
        End Try
        '
        MyBase.InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Each time grRighe gets focus it hides ec_hhstarimb and ec_hhparmcr, and nothing in this file
    ''' shows them again.
    ''' </summary>
    Public Overridable Sub grRighe_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grRighe.Enter

        ec_hhstarimb.Visible = False

        ec_hhparmcr.Visible = False

    End Sub

#End Region

End Class

#End Region
