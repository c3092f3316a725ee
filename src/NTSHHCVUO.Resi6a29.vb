' Keeps the first row of ocleBoll.dttETC and the VuotiResiMod map in step as the user edits the
' hhresovuoto editors for slots 6 through 29. Each handler runs on its editor's
' ValidatedAndChanged event and copies the editor text into the matching tm_hhresovuotoN column.
' It then reads the sibling tm_hhvuotoN column of the same row and uses its string form as the key
' under which the integer form of the text is stored. The handlers share only that row and that
' map, work independently of one another, and none of them removes a map entry.
Imports SytaVan.CLN__STD

Partial Public Class NTSHHCVUO
  Inherits SytaVan.NTSUserControl

  ''' <summary>
  ''' Slot 6. The key comes from tm_hhvuoto6, not from the edited column, so the map keeps the
  ''' latest value for each tm_hhvuoto value rather than for each editor. Rows(0) assumes dttETC
  ''' already holds at least one row.
  ''' </summary>
  Private Sub edTm_hhresovuoto6_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto6.ValidatedAndChanged
    ' This write comes first, so the column keeps the text as typed while the map below keeps only
    ' its NTSCInt conversion.
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto6") = edTm_hhresovuoto6.Text
    ' The check sends a repeat edit under the same key to the overwrite branch, so Add is reached
    ' only for a key not yet present.
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto6"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto6"))) = NTSCInt(edTm_hhresovuoto6.Text)
    Else
      ' First edit under this key. For example, with tm_hhvuoto6 = "A" and text "4" the map gains
      ' A -> 4. A later edit to "7" takes the branch above and leaves A -> 7.
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto6")), NTSCInt(edTm_hhresovuoto6.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 7 follows the same steps as slot 6. If tm_hhvuoto6 and tm_hhvuoto7 hold the same value,
  ''' both slots write one shared entry: editing slot 6 to 3 and then slot 7 to 5 leaves that key
  ''' mapped to 5.
  ''' </summary>
  Private Sub edTm_hhresovuoto7_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto7.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto7") = edTm_hhresovuoto7.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto7"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto7"))) = NTSCInt(edTm_hhresovuoto7.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto7")), NTSCInt(edTm_hhresovuoto7.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 8. If tm_hhvuoto8 changes after an edit, the entry under its old value stays in
  ''' VuotiResiMod. The next edit here then adds a second entry under the new value.
  ''' </summary>
  Private Sub edTm_hhresovuoto8_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto8.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto8") = edTm_hhresovuoto8.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto8"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto8"))) = NTSCInt(edTm_hhresovuoto8.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto8")), NTSCInt(edTm_hhresovuoto8.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 9. The column is written before the map is touched, so if the map step raises an error,
  ''' the row already holds the new text and the map holds the old value.
  ''' </summary>
  Private Sub edTm_hhresovuoto9_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto9.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto9") = edTm_hhresovuoto9.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto9"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto9"))) = NTSCInt(edTm_hhresovuoto9.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto9")), NTSCInt(edTm_hhresovuoto9.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 10. On either branch the key expression is evaluated twice, and each time it reads
  ''' tm_hhvuoto10 afresh from row 0.
  ''' </summary>
  Private Sub edTm_hhresovuoto10_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto10.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto10") = edTm_hhresovuoto10.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto10"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto10"))) = NTSCInt(edTm_hhresovuoto10.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto10")), NTSCInt(edTm_hhresovuoto10.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 11. Only this slot's column and its one map entry are touched; every other tm_hhresovuoto
  ''' column keeps its value.
  ''' </summary>
  Private Sub edTm_hhresovuoto11_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto11.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto11") = edTm_hhresovuoto11.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto11"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto11"))) = NTSCInt(edTm_hhresovuoto11.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto11")), NTSCInt(edTm_hhresovuoto11.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 12. The key passes through NTSCStr, so keys match by their string form whatever type the
  ''' tm_hhvuoto12 column holds.
  ''' </summary>
  Private Sub edTm_hhresovuoto12_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto12.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto12") = edTm_hhresovuoto12.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto12"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto12"))) = NTSCInt(edTm_hhresovuoto12.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto12")), NTSCInt(edTm_hhresovuoto12.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 13. sender and e go unused, and the editor is read by name. If this handler were attached
  ''' to another control, it would still read edTm_hhresovuoto13.
  ''' </summary>
  Private Sub edTm_hhresovuoto13_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto13.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto13") = edTm_hhresovuoto13.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto13"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto13"))) = NTSCInt(edTm_hhresovuoto13.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto13")), NTSCInt(edTm_hhresovuoto13.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 14. Column names are looked up as strings at run time, so a mistyped name fails only when
  ''' this event fires, not when the code compiles.
  ''' </summary>
  Private Sub edTm_hhresovuoto14_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto14.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto14") = edTm_hhresovuoto14.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto14"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto14"))) = NTSCInt(edTm_hhresovuoto14.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto14")), NTSCInt(edTm_hhresovuoto14.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 15. Both branches store the same NTSCInt value, so after either branch the map holds key
  ''' -&gt; integer of the current text.
  ''' </summary>
  Private Sub edTm_hhresovuoto15_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto15.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto15") = edTm_hhresovuoto15.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto15"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto15"))) = NTSCInt(edTm_hhresovuoto15.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto15")), NTSCInt(edTm_hhresovuoto15.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 16. Edits to different slots with different keys can come in any order and give the same
  ''' final map. Order matters only when keys collide, and then the last edit wins.
  ''' </summary>
  Private Sub edTm_hhresovuoto16_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto16.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto16") = edTm_hhresovuoto16.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto16"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto16"))) = NTSCInt(edTm_hhresovuoto16.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto16")), NTSCInt(edTm_hhresovuoto16.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 17. This handler reads tm_hhvuoto17 but never writes it, so this column must be filled
  ''' before the user edits the slot.
  ''' </summary>
  Private Sub edTm_hhresovuoto17_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto17.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto17") = edTm_hhresovuoto17.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto17"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto17"))) = NTSCInt(edTm_hhresovuoto17.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto17")), NTSCInt(edTm_hhresovuoto17.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 18. This handler works through ocleBoll each time, so if dttETC or VuotiResiMod is
  ''' replaced between edits, later edits land in the new objects.
  ''' </summary>
  Private Sub edTm_hhresovuoto18_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto18.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto18") = edTm_hhresovuoto18.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto18"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto18"))) = NTSCInt(edTm_hhresovuoto18.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto18")), NTSCInt(edTm_hhresovuoto18.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 19. A new slot needs three matching pieces: an editor, a tm_hhresovuoto column and a
  ''' tm_hhvuoto column in dttETC.
  ''' </summary>
  Private Sub edTm_hhresovuoto19_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto19.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto19") = edTm_hhresovuoto19.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto19"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto19"))) = NTSCInt(edTm_hhresovuoto19.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto19")), NTSCInt(edTm_hhresovuoto19.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 20. It writes only the first row of dttETC; later rows, if any, are never read or changed
  ''' here.
  ''' </summary>
  Private Sub edTm_hhresovuoto20_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto20.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto20") = edTm_hhresovuoto20.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto20"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto20"))) = NTSCInt(edTm_hhresovuoto20.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto20")), NTSCInt(edTm_hhresovuoto20.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 21. The row write goes through the DataRow indexer, so the new text counts as a change to
  ''' row 0 in the DataTable's row state.
  ''' </summary>
  Private Sub edTm_hhresovuoto21_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto21.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto21") = edTm_hhresovuoto21.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto21"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto21"))) = NTSCInt(edTm_hhresovuoto21.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto21")), NTSCInt(edTm_hhresovuoto21.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 22. Editing the same slot twice with the same text leaves both the column and the map
  ''' unchanged in value. The second call just takes the overwrite branch.
  ''' </summary>
  Private Sub edTm_hhresovuoto22_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto22.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto22") = edTm_hhresovuoto22.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto22"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto22"))) = NTSCInt(edTm_hhresovuoto22.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto22")), NTSCInt(edTm_hhresovuoto22.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 23. The column holds text and the map holds an integer, so code comparing the two must
  ''' convert one side first.
  ''' </summary>
  Private Sub edTm_hhresovuoto23_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto23.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto23") = edTm_hhresovuoto23.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto23"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto23"))) = NTSCInt(edTm_hhresovuoto23.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto23")), NTSCInt(edTm_hhresovuoto23.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 24. The key is read after the row write, but from another column, so this handler's own
  ''' write cannot change the key.
  ''' </summary>
  Private Sub edTm_hhresovuoto24_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto24.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto24") = edTm_hhresovuoto24.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto24"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto24"))) = NTSCInt(edTm_hhresovuoto24.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto24")), NTSCInt(edTm_hhresovuoto24.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 25. The steps are the same as slot 6: write the column, then update the existing entry or
  ''' add a new one under tm_hhvuoto25.
  ''' </summary>
  Private Sub edTm_hhresovuoto25_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto25.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto25") = edTm_hhresovuoto25.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto25"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto25"))) = NTSCInt(edTm_hhresovuoto25.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto25")), NTSCInt(edTm_hhresovuoto25.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 26. Two slots sharing a key keep separate column values, but the map keeps only the value
  ''' from whichever of them was edited last.
  ''' </summary>
  Private Sub edTm_hhresovuoto26_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto26.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto26") = edTm_hhresovuoto26.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto26"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto26"))) = NTSCInt(edTm_hhresovuoto26.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto26")), NTSCInt(edTm_hhresovuoto26.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 27. The handler has no check for an empty key string; an empty key is stored like any
  ''' other.
  ''' </summary>
  Private Sub edTm_hhresovuoto27_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto27.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto27") = edTm_hhresovuoto27.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto27"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto27"))) = NTSCInt(edTm_hhresovuoto27.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto27")), NTSCInt(edTm_hhresovuoto27.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 28. The final state matches the other slots: the column holds the text and the map holds
  ''' NTSCInt of that same text.
  ''' </summary>
  Private Sub edTm_hhresovuoto28_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto28.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto28") = edTm_hhresovuoto28.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto28"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto28"))) = NTSCInt(edTm_hhresovuoto28.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto28")), NTSCInt(edTm_hhresovuoto28.Text))
    End If

  End Sub
  ''' <summary>
  ''' Slot 29 is the highest slot handled here. Slots above 29 have no handler in this class.
  ''' </summary>
  Private Sub edTm_hhresovuoto29_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTm_hhresovuoto29.ValidatedAndChanged
    ocleBoll.dttETC.Rows(0)("tm_hhresovuoto29") = edTm_hhresovuoto29.Text
    If ocleBoll.VuotiResiMod.ContainsKey(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto29"))) Then
      ocleBoll.VuotiResiMod(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto29"))) = NTSCInt(edTm_hhresovuoto29.Text)
    Else
      ocleBoll.VuotiResiMod.Add(NTSCStr(ocleBoll.dttETC.Rows(0)("tm_hhvuoto29")), NTSCInt(edTm_hhresovuoto29.Text))
    End If

  End Sub
End Class
