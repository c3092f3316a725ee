' Adds column-change handlers to the partial class CLFVEBOLL, which extends CLEVEBOLL. Two
' BeforeColUpdate handlers check a proposed header code against a lookup table for the current
' company through oCldBoll.ValCodiceDb. When the code is found, the handler copies its description
' into a matching xx_ column. When it is not found, the handler puts back the row's stored value
' and raises a remote event with an error message. Forty-one AfterColUpdate handlers, for
' tm_hhresovuoto1 through tm_hhresovuoto41, do the same thing as each other. Each raises the
' remote event "AGGCTVUOTI" and returns True, or returns False after passing an exception to
' GestErr.
Imports SytaVan.CLN__STD
Imports SytaVan.CLSSERVER
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Web.Services.Protocols

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL

  ''' <summary>
  ''' Checks a proposed et_codhhtd value before it is stored and keeps xx_codhhtd in step with it.
  ''' Zero means no code, and the lookup is skipped. Any other value must exist in TABHHTD for the
  ''' current company, or the edit is withdrawn.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_TESTA_et_codhhtd(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    Dim strDescrizione As String = ""
    Try
      ' A value that NTSCInt turns into 0 counts as no code. For example, a proposed 0 is stored
      ' as 0 and xx_codhhtd becomes "", with no database lookup.
      If NTSCInt(e.ProposedValue) = 0 Then
        e.ProposedValue = 0
        ' The description is cleared here so that xx_codhhtd does not keep the text of an earlier
        ' code. Exit Sub then skips the lookup entirely.
        e.Row("xx_codhhtd") = ""
        Exit Sub
      End If
      ' The lookup is limited to strDittaCorrente, so the same code can be valid for one company
      ' and unknown for another. After a successful check, strDescrizione holds the text written to
      ' xx_codhhtd. It must not be reset between this call and that assignment.
      If Not oCldBoll.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHTD", "N", strDescrizione, Nothing, "", "", "") Then
        ' For example, if the row holds 3 and the user types 99, which TABHHTD does not contain
        ' for this company, the proposed value becomes 3 again. The change then leaves the column
        ' as it was, provided this runs before the value is applied.
        e.ProposedValue = e.Row(e.Column.ColumnName)  'per recuperare il valore precedente
        Dim r As New NTSEventArgs("", "Codice documento 15Gradi inesistente")
        ' The value is restored before the event is raised. So even if raising the event throws
        ' into the Catch, the unknown code has already been withdrawn. xx_codhhtd is left
        ' unchanged on this path.
        Me.ThrowRemoteEvent(r)
        Exit Sub
      End If
      ' Reached only when the lookup succeeds. This keeps the description column in step with the
      ' code that is about to be stored.
      e.Row("xx_codhhtd") = strDescrizione
    Catch ex As Exception
      ' The exception is handled here and not rethrown. If ValCodiceDb itself throws,
      ' ProposedValue keeps the value the user entered and xx_codhhtd is not touched.
      GestErr(ex, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Validates et_codhhod against TABHHOD in the same way as the document-code handler. The
  ''' difference is the zero case, which writes a fixed text into xx_codhhod instead of clearing it.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_TESTA_et_codhhod(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    Dim strDescrizione As String = ""
    Try
      ' For example, a proposed 0 stores 0 and sets xx_codhhod to the literal "regola base". The
      ' value 0 is never looked up, so that text does not come from TABHHOD.
      If NTSCInt(e.ProposedValue) = 0 Then
        e.ProposedValue = 0
        e.Row("xx_codhhod") = "regola base"
        Exit Sub
      End If
      ' As with the document code, the lookup uses the current company, and strDescrizione supplies the
      ' description on success.
      If Not oCldBoll.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "TABHHOD", "N", strDescrizione, Nothing, "", "", "") Then
        ' As in the et_codhhtd handler, an unknown code such as 99 is replaced by the value the
        ' row already holds for this column. The previous description in xx_codhhod stays as it
        ' is.
        e.ProposedValue = e.Row(e.Column.ColumnName)  'per recuperare il valore precedente
        Dim r As New NTSEventArgs("", "Codice obbligo deroga inesistente")
        ' The message is raised only after the proposed value has been put back.
        Me.ThrowRemoteEvent(r)
        Exit Sub
      End If
      ' On success the description returned by the lookup replaces whatever xx_codhhod held,
      ' including the "regola base" text from a previous zero.
      e.Row("xx_codhhod") = strDescrizione
    Catch ex As Exception
      ' Errors are handed to GestErr and not rethrown. Any assignment made before the failure
      ' stays in place.
      GestErr(ex, Me, "")
    End Try
  End Sub


  ''' <summary>
  ''' Raises the remote event "AGGCTVUOTI" after tm_hhresovuoto1 changes. The event carries no
  ''' message text and nothing taken from e. A receiver therefore gets the same notification
  ''' whichever of the 41 tm_hhresovuoto columns changed, and whatever the new value is.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto1(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    ' blnRet starts as True. Only the Catch branch can turn it to False.
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      ' ThrowRemoteEvent is the only step that can fail here. If it throws, control goes to the
      ' Catch and the function reports False.
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      ' False tells the caller that the event could not be raised. The exception has already been
      ' passed to GestErr, so nothing propagates.
      blnRet = False
    End Try
    ' Assigning to the function name sets its return value, the same as Return blnRet.
    AfterColUpdate_TESTAC_tm_hhresovuoto1 = blnRet
  End Function
  ''' <summary>
  ''' Same notification for tm_hhresovuoto2. It returns True once the event has been raised, or
  ''' False after GestErr.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto2(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto2 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto3 variant. Its body matches the tm_hhresovuoto1 handler.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto3(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto3 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto4 variant. It raises "AGGCTVUOTI" with an empty message.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto4(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto4 = blnRet
  End Function

  ''' <summary>
  ''' tm_hhresovuoto5 variant. An exception from the event call is logged through GestErr and gives
  ''' False.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto5(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto5 = blnRet
  End Function

  ''' <summary>
  ''' tm_hhresovuoto6 variant, with the same event code and return rule as the others.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto6(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto6 = blnRet
  End Function

  ''' <summary>
  ''' tm_hhresovuoto7 variant. It does not read e, so every new value triggers the same event.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto7(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto7 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto8 variant of the shared notification.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto8(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto8 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto9 variant. It is the last handler before the region, and the handlers inside the
  ''' region keep the same body.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto9(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto9 = blnRet
  End Function

#Region "TIMER DOPPI"
  ''' <summary>
  ''' Handler for tm_hhresovuoto10, the first in this region. It raises the same "AGGCTVUOTI" event
  ''' as handlers 1 to 9. Any code that handles that event cannot tell this column apart from the
  ''' others.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto10(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto10 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto11 variant. It returns True unless raising the event throws.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto11(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto11 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto12(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto12 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto13 variant of the shared notification.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto13(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto13 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto14(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto14 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto15 variant. Any change to the event code here would have to be repeated in all
  ''' 41 handlers to keep them consistent.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto15(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto15 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto16(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto16 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto17 variant. Errors are logged through GestErr and turned into False.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto17(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto17 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto18(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto18 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto19 variant, with the same body as the handlers above.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto19(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto19 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto20(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto20 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto21 variant. It raises "AGGCTVUOTI" with an empty message.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto21(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto21 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto22(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto22 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto23 variant of the shared notification.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto23(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto23 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto24(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto24 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto25 variant. It returns True once the event has been raised.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto25(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto25 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto26(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto26 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto27 variant, with the same event and the same error handling.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto27(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto27 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto28(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto28 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto29 variant. The sender and the column arguments do not affect what it does.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto29(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto29 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto30(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto30 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto31 variant of the shared notification.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto31(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto31 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto32(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto32 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto33 variant. An exception from ThrowRemoteEvent gives False after GestErr.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto33(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto33 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto34(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto34 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto35 variant, with the same body as handler 1.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto35(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto35 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto36(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto36 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto37 variant. It raises "AGGCTVUOTI" with an empty message.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto37(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto37 = blnRet
  End Function
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto38(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto38 = blnRet
  End Function
  ''' <summary>
  ''' tm_hhresovuoto39 variant of the shared notification.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto39(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto39 = blnRet
  End Function

  ''' <summary>
  ''' tm_hhresovuoto40 variant. It returns True unless raising the event fails.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto40(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    AfterColUpdate_TESTAC_tm_hhresovuoto40 = blnRet
  End Function
  ''' <summary>
  ''' Handler for tm_hhresovuoto41, the last column covered. Like the other 40, it raises
  ''' "AGGCTVUOTI". It returns True, or False after GestErr if the event call throws.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTAC_tm_hhresovuoto41(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim blnRet As Boolean = True
    Try
      Dim r As New NTSEventArgs("AGGCTVUOTI", "")
      Me.ThrowRemoteEvent(r)
      blnRet = True
    Catch ex As Exception
      GestErr(ex, Me, "")
      blnRet = False
    End Try
    ' As in every handler here, the result of blnRet is returned by assigning it to the function
    ' name.
    AfterColUpdate_TESTAC_tm_hhresovuoto41 = blnRet
  End Function
#End Region

End Class
