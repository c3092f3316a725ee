' Keeps two stores in step while the user edits a bank of numbered fields, slots 30 through 53.
' Each edit writes the field's raw text into a column of the first row of ocleBoll.dttETC and its
' integer form into ocleBoll.VuotiResiMod. The dictionary is keyed not by the edited column but by
' the string form of the matching tm_hhvuotoNN column in that same row, so that column must
' already hold its value when the edit fires. All 24 handlers run the same steps in the same
' order: write the row, then overwrite the entry if the key exists, else add it. None of them
' removes an entry.
Imports SytaVan.CLN__STD
Partial Public Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    ''' <summary>
    ''' Runs after the slot 30 editor accepts a changed value. Row 0 is indexed directly, so dttETC
    ''' must already hold at least one row or the handler fails before touching the dictionary.
    ''' </summary>
    Private Sub edTm_hhresovuoto30_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto30.ValidatedAndChanged
        ' The row receives the text as typed, while the dictionary below receives its integer
        ' conversion, so the two stores can hold different forms of one input.
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto30") = edTm_hhresovuoto30.Text
        ' The ContainsKey check means Add is reached only for a key not yet present. For example,
        ' if tm_hhvuoto30 reads "12" and the user types "5", the first edit adds "12" with 5, and
        ' a later edit to "7" overwrites it with 7.
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto30"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto30"))) = NTSCInt(edTm_hhresovuoto30.Text)
        Else
            ' Adds an entry the first time a given tm_hhvuoto30 value is seen by this handler.
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto30")), NTSCInt(edTm_hhresovuoto30.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 31 pairs tm_hhresovuoto31 with key column tm_hhvuoto31. If that key string equals
    ''' another slot's tm_hhvuotoNN value, both handlers write one shared entry, and the edit that
    ''' fires last sets its value.
    ''' </summary>
    Private Sub edTm_hhresovuoto31_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto31.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto31") = edTm_hhresovuoto31.Text
        ' The key is read from the row again on every event. If tm_hhvuoto31 changes between two
        ' edits, the later edit targets a new entry and the old one keeps its last value.
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto31"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto31"))) = NTSCInt(edTm_hhresovuoto31.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto31")), NTSCInt(edTm_hhresovuoto31.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 32 follows the same steps, with column tm_hhresovuoto32 and key column tm_hhvuoto32.
    ''' </summary>
    Private Sub edTm_hhresovuoto32_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto32.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto32") = edTm_hhresovuoto32.Text
        ' The lookup and the write both read the key column, so it is converted to a string twice.
        ' Both reads must give the same key for the update to land on the entry that was checked.
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto32"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto32"))) = NTSCInt(edTm_hhresovuoto32.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto32")), NTSCInt(edTm_hhresovuoto32.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 33 follows the same steps. Its row write comes first, so anything that reads dttETC
    ''' already sees the new text before the dictionary changes.
    ''' </summary>
    Private Sub edTm_hhresovuoto33_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto33.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto33") = edTm_hhresovuoto33.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto33"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto33"))) = NTSCInt(edTm_hhresovuoto33.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto33")), NTSCInt(edTm_hhresovuoto33.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 34 pairs tm_hhresovuoto34 with key column tm_hhvuoto34.
    ''' </summary>
    Private Sub edTm_hhresovuoto34_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto34.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto34") = edTm_hhresovuoto34.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto34"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto34"))) = NTSCInt(edTm_hhresovuoto34.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto34")), NTSCInt(edTm_hhresovuoto34.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 35 pairs tm_hhresovuoto35 with key column tm_hhvuoto35.
    ''' </summary>
    Private Sub edTm_hhresovuoto35_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto35.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto35") = edTm_hhresovuoto35.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto35"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto35"))) = NTSCInt(edTm_hhresovuoto35.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto35")), NTSCInt(edTm_hhresovuoto35.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 36 pairs tm_hhresovuoto36 with key column tm_hhvuoto36. To change the shared behaviour,
    ''' every handler in the file has to be edited alike.
    ''' </summary>
    Private Sub edTm_hhresovuoto36_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto36.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto36") = edTm_hhresovuoto36.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto36"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto36"))) = NTSCInt(edTm_hhresovuoto36.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto36")), NTSCInt(edTm_hhresovuoto36.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 37 pairs tm_hhresovuoto37 with key column tm_hhvuoto37.
    ''' </summary>
    Private Sub edTm_hhresovuoto37_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto37.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto37") = edTm_hhresovuoto37.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto37"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto37"))) = NTSCInt(edTm_hhresovuoto37.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto37")), NTSCInt(edTm_hhresovuoto37.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 38 pairs tm_hhresovuoto38 with key column tm_hhvuoto38.
    ''' </summary>
    Private Sub edTm_hhresovuoto38_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto38.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto38") = edTm_hhresovuoto38.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto38"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto38"))) = NTSCInt(edTm_hhresovuoto38.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto38")), NTSCInt(edTm_hhresovuoto38.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 39 pairs tm_hhresovuoto39 with key column tm_hhvuoto39.
    ''' </summary>
    Private Sub edTm_hhresovuoto39_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto39.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto39") = edTm_hhresovuoto39.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto39"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto39"))) = NTSCInt(edTm_hhresovuoto39.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto39")), NTSCInt(edTm_hhresovuoto39.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 40 pairs tm_hhresovuoto40 with key column tm_hhvuoto40. The handler is wired only
    ''' through the Handles clause, so renaming the editor breaks the link.
    ''' </summary>
    Private Sub edTm_hhresovuoto40_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto40.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto40") = edTm_hhresovuoto40.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto40"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto40"))) = NTSCInt(edTm_hhresovuoto40.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto40")), NTSCInt(edTm_hhresovuoto40.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 41 pairs tm_hhresovuoto41 with key column tm_hhvuoto41.
    ''' </summary>
    Private Sub edTm_hhresovuoto41_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto41.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto41") = edTm_hhresovuoto41.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto41"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto41"))) = NTSCInt(edTm_hhresovuoto41.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto41")), NTSCInt(edTm_hhresovuoto41.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 42 pairs tm_hhresovuoto42 with key column tm_hhvuoto42.
    ''' </summary>
    Private Sub edTm_hhresovuoto42_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto42.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto42") = edTm_hhresovuoto42.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto42"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto42"))) = NTSCInt(edTm_hhresovuoto42.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto42")), NTSCInt(edTm_hhresovuoto42.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 43 pairs tm_hhresovuoto43 with key column tm_hhvuoto43.
    ''' </summary>
    Private Sub edTm_hhresovuoto43_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto43.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto43") = edTm_hhresovuoto43.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto43"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto43"))) = NTSCInt(edTm_hhresovuoto43.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto43")), NTSCInt(edTm_hhresovuoto43.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 44 pairs tm_hhresovuoto44 with key column tm_hhvuoto44.
    ''' </summary>
    Private Sub edTm_hhresovuoto44_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto44.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto44") = edTm_hhresovuoto44.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto44"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto44"))) = NTSCInt(edTm_hhresovuoto44.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto44")), NTSCInt(edTm_hhresovuoto44.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 45 pairs tm_hhresovuoto45 with key column tm_hhvuoto45.
    ''' </summary>
    Private Sub edTm_hhresovuoto45_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto45.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto45") = edTm_hhresovuoto45.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto45"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto45"))) = NTSCInt(edTm_hhresovuoto45.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto45")), NTSCInt(edTm_hhresovuoto45.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 46 pairs tm_hhresovuoto46 with key column tm_hhvuoto46.
    ''' </summary>
    Private Sub edTm_hhresovuoto46_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto46.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto46") = edTm_hhresovuoto46.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto46"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto46"))) = NTSCInt(edTm_hhresovuoto46.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto46")), NTSCInt(edTm_hhresovuoto46.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 47 pairs tm_hhresovuoto47 with key column tm_hhvuoto47.
    ''' </summary>
    Private Sub edTm_hhresovuoto47_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto47.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto47") = edTm_hhresovuoto47.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto47"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto47"))) = NTSCInt(edTm_hhresovuoto47.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto47")), NTSCInt(edTm_hhresovuoto47.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 48 pairs tm_hhresovuoto48 with key column tm_hhvuoto48.
    ''' </summary>
    Private Sub edTm_hhresovuoto48_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto48.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto48") = edTm_hhresovuoto48.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto48"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto48"))) = NTSCInt(edTm_hhresovuoto48.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto48")), NTSCInt(edTm_hhresovuoto48.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 49 pairs tm_hhresovuoto49 with key column tm_hhvuoto49.
    ''' </summary>
    Private Sub edTm_hhresovuoto49_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto49.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto49") = edTm_hhresovuoto49.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto49"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto49"))) = NTSCInt(edTm_hhresovuoto49.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto49")), NTSCInt(edTm_hhresovuoto49.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 50 pairs tm_hhresovuoto50 with key column tm_hhvuoto50.
    ''' </summary>
    Private Sub edTm_hhresovuoto50_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto50.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto50") = edTm_hhresovuoto50.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto50"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto50"))) = NTSCInt(edTm_hhresovuoto50.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto50")), NTSCInt(edTm_hhresovuoto50.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 51 pairs tm_hhresovuoto51 with key column tm_hhvuoto51.
    ''' </summary>
    Private Sub edTm_hhresovuoto51_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto51.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto51") = edTm_hhresovuoto51.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto51"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto51"))) = NTSCInt(edTm_hhresovuoto51.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto51")), NTSCInt(edTm_hhresovuoto51.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 52 pairs tm_hhresovuoto52 with key column tm_hhvuoto52.
    ''' </summary>
    Private Sub edTm_hhresovuoto52_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto52.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto52") = edTm_hhresovuoto52.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto52"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto52"))) = NTSCInt(edTm_hhresovuoto52.Text)
        Else
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto52")), NTSCInt(edTm_hhresovuoto52.Text))
        End If
    End Sub

    ''' <summary>
    ''' Slot 53 is the last of the bank, pairing tm_hhresovuoto53 with key column tm_hhvuoto53. A
    ''' new slot would need its own editor, both row columns and a handler built the same way.
    ''' </summary>
    Private Sub edTm_hhresovuoto53_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto53.ValidatedAndChanged
        ocleBoll.dttETC.Rows(0).Item("tm_hhresovuoto53") = edTm_hhresovuoto53.Text
        If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto53"))) Then
            ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto53"))) = NTSCInt(edTm_hhresovuoto53.Text)
        Else
            ' As in every slot, the stored value is the integer form of the text, while the row
            ' above keeps the text itself.
            ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0).Item("tm_hhvuoto53")), NTSCInt(edTm_hhresovuoto53.Text))
        End If
    End Sub
End Class
