' Seven handlers, one per field numbered 54 to 60, follow the same pattern whenever that field is
' validated and changed. Each copies the field's text into the matching tm_hhresovuotoNN column of
' row 0 of ocleBoll.dttETC. It then records the value, converted with NTSCInt, in
' ocleBoll.VuotiResiMod under the key formed from the paired tm_hhvuotoNN column of that same row.
' Every handler needs dttETC to already hold a row 0 and VuotiResiMod to exist.
Partial Public Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    ''' <summary>
    ''' The row keeps the raw text, but the map gets the integer from NTSCInt, so the two stores can
    ''' differ in form for the same edit.
    ''' </summary>
    Private Sub edTm_hhresovuoto54_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto54.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto54") = edTm_hhresovuoto54.Text
        ' Checking ContainsKey first means repeated edits of one field update a single entry
        ' rather than calling Add again with a key that is already present.
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto54"))) Then
            ' For example, if tm_hhvuoto54 holds 12 and the text becomes 3, the entry for "12" is
            ' set to 3; a later edit to 5 replaces it with 5.
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto54"))) = NTSCInt(edTm_hhresovuoto54.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto54")), NTSCInt(edTm_hhresovuoto54.Text))
        End If
    End Sub


    ''' <summary>
    ''' The key comes from tm_hhvuoto55, not from the edited column, so if two of these paired
    ''' columns hold the same value, their handlers share one entry and the last edit wins.
    ''' </summary>
    Private Sub edTm_hhresovuoto55_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto55.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto55") = edTm_hhresovuoto55.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto55"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto55"))) = NTSCInt(edTm_hhresovuoto55.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto55")), NTSCInt(edTm_hhresovuoto55.Text))
        End If
    End Sub


    Private Sub edTm_hhresovuoto56_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto56.ValidatedAndChanged
        ' The column is written before the map is touched; the key column read next is a different
        ' column, so this write does not change the key.
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto56") = edTm_hhresovuoto56.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto56"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto56"))) = NTSCInt(edTm_hhresovuoto56.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto56")), NTSCInt(edTm_hhresovuoto56.Text))
        End If
    End Sub


    ''' <summary>
    ''' Same steps as the handler for field 54, applied to column tm_hhresovuoto57 with its key
    ''' taken from tm_hhvuoto57.
    ''' </summary>
    Private Sub edTm_hhresovuoto57_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto57.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto57") = edTm_hhresovuoto57.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto57"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto57"))) = NTSCInt(edTm_hhresovuoto57.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto57")), NTSCInt(edTm_hhresovuoto57.Text))
        End If
    End Sub


    ''' <summary>
    ''' Same steps, applied to tm_hhresovuoto58 with its key taken from tm_hhvuoto58.
    ''' </summary>
    Private Sub edTm_hhresovuoto58_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto58.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto58") = edTm_hhresovuoto58.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto58"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto58"))) = NTSCInt(edTm_hhresovuoto58.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto58")), NTSCInt(edTm_hhresovuoto58.Text))
        End If
    End Sub


    ''' <summary>
    ''' Same steps, applied to tm_hhresovuoto59 with its key taken from tm_hhvuoto59.
    ''' </summary>
    Private Sub edTm_hhresovuoto59_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto59.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto59") = edTm_hhresovuoto59.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto59"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto59"))) = NTSCInt(edTm_hhresovuoto59.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto59")), NTSCInt(edTm_hhresovuoto59.Text))
        End If
    End Sub


    ''' <summary>
    ''' The final handler of the set works the same way for tm_hhresovuoto60 and tm_hhvuoto60.
    ''' </summary>
    Private Sub edTm_hhresovuoto60_ValidatedAndChanged(sender As System.Object, e As System.EventArgs) Handles edTm_hhresovuoto60.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto60") = edTm_hhresovuoto60.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto60"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto60"))) = NTSCInt(edTm_hhresovuoto60.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto60")), NTSCInt(edTm_hhresovuoto60.Text))
        End If
    End Sub
End Class
