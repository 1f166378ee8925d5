' Fills three combo boxes on the form with text looked up by number through
' ResourceStrings.GetString, one method per box. Each method first sets the box's Text to the
' string for 10507. It then appends entries in a fixed order: IDs rise in steps of five from
' 10512, with 10502 placed as the tenth entry. The secondary box holds the first 24 of the primary
' box's 31 entries, which are in turn the first 31 of the tertiary box's 60. No method clears
' Items, so each expects to run once against an empty list.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Appends 31 entries to BaseCombo: the thirty IDs 10512 through 10657 in steps of five, plus
    ''' 10502 placed after 10552. Once a string is in the list, its position is the only link back
    ''' to its ID, so any code that maps a selected position to a meaning depends on this order.
    ''' </summary>
    Private Sub PopulatePrimaryCombo()
        ' The prompt text is set while Items is still empty, and its ID, 10507, is used for no
        ' entry, so it matches no item and selects nothing.
        BaseCombo.Text = ResourceStrings.GetString(10507)
        ' Items.Add returns the zero-based position of the new entry, so this first string lands
        ' at index 0 and each following Add moves one place on.
        Dim itemIndex1 = BaseCombo.Items.Add(ResourceStrings.GetString(10512))
        Dim itemIndex2 = BaseCombo.Items.Add(ResourceStrings.GetString(10517))
        Dim itemIndex3 = BaseCombo.Items.Add(ResourceStrings.GetString(10522))
        Dim itemIndex4 = BaseCombo.Items.Add(ResourceStrings.GetString(10527))
        Dim itemIndex5 = BaseCombo.Items.Add(ResourceStrings.GetString(10532))
        BaseCombo.Items.Add(ResourceStrings.GetString(10537))
        Dim itemIndex6 = BaseCombo.Items.Add(ResourceStrings.GetString(10542))
        Dim itemIndex7 = BaseCombo.Items.Add(ResourceStrings.GetString(10547))
        Dim itemIndex8 = BaseCombo.Items.Add(ResourceStrings.GetString(10552))
        ' 10502 is the tenth Add, so it sits at index 9, after 10552 at index 8 and before 10557
        ' at index 10; the other two boxes hold it in the same slot.
        Dim itemIndex9 = BaseCombo.Items.Add(ResourceStrings.GetString(10502))
        Dim itemIndex10 = BaseCombo.Items.Add(ResourceStrings.GetString(10557))
        Dim itemIndex11 = BaseCombo.Items.Add(ResourceStrings.GetString(10562))
        Dim itemIndex12 = BaseCombo.Items.Add(ResourceStrings.GetString(10567))
        Dim itemIndex13 = BaseCombo.Items.Add(ResourceStrings.GetString(10572))
        BaseCombo.Items.Add(ResourceStrings.GetString(10577))
        Dim itemIndex14 = BaseCombo.Items.Add(ResourceStrings.GetString(10582))
        Dim itemIndex15 = BaseCombo.Items.Add(ResourceStrings.GetString(10587))
        Dim itemIndex16 = BaseCombo.Items.Add(ResourceStrings.GetString(10592))
        Dim itemIndex17 = BaseCombo.Items.Add(ResourceStrings.GetString(10597))
        BaseCombo.Items.Add(ResourceStrings.GetString(10602))
        Dim itemIndex18 = BaseCombo.Items.Add(ResourceStrings.GetString(10607))
        BaseCombo.Items.Add(ResourceStrings.GetString(10612))
        Dim itemIndex19 = BaseCombo.Items.Add(ResourceStrings.GetString(10617))
        Dim itemIndex20 = BaseCombo.Items.Add(ResourceStrings.GetString(10622))
        BaseCombo.Items.Add(ResourceStrings.GetString(10627))
        Dim itemIndex21 = BaseCombo.Items.Add(ResourceStrings.GetString(10632))
        Dim itemIndex22 = BaseCombo.Items.Add(ResourceStrings.GetString(10637))
        Dim itemIndex23 = BaseCombo.Items.Add(ResourceStrings.GetString(10642))
        BaseCombo.Items.Add(ResourceStrings.GetString(10647))
        Dim itemIndex24 = BaseCombo.Items.Add(ResourceStrings.GetString(10652))
        ' The last entry, 10657, ends up at index 30, for a count of 31; adding or removing a line
        ' shifts the index of every later entry.
        BaseCombo.Items.Add(ResourceStrings.GetString(10657))

    End Sub

    ''' <summary>
    ''' Appends 24 entries to FilterFieldComboBox, the same IDs in the same order as the first 24 of
    ''' BaseCombo, stopping after 10622. For any index from 0 to 23 both boxes show the same string,
    ''' so positions stay interchangeable between them as long as both lists are edited together.
    ''' </summary>
    Private Sub PopulateSecondaryCombo()
        ' Uses the same 10507 prompt as the other two boxes, so changing that resource string
        ' changes all three at once.
        FilterFieldComboBox.Text = ResourceStrings.GetString(10507)
        Dim itemIndex1 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10512))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10517))
        Dim itemIndex2 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10522))
        Dim itemIndex3 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10527))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10532))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10537))
        Dim itemIndex4 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10542))
        Dim itemIndex5 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10547))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10552))
        ' As in BaseCombo, 10502 is the tenth Add and lands at index 9.
        Dim itemIndex6 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10502))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10557))
        Dim itemIndex7 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10562))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10567))
        Dim itemIndex8 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10572))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10577))
        Dim itemIndex9 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10582))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10587))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10592))
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10597))
        Dim itemIndex10 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10602))
        Dim itemIndex11 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10607))
        Dim itemIndex12 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10612))
        Dim itemIndex13 = FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10617))
        ' The final entry sits at index 23; this list ends where BaseCombo continues with 10627.
        FilterFieldComboBox.Items.Add(ResourceStrings.GetString(10622))

    End Sub

    ''' <summary>
    ''' Appends 60 entries to EncodingComboBox, the longest list. It repeats BaseCombo's 31 entries
    ''' in the same order, then adds 29 more, from 10662 to 10802 in steps of five. Index 30 is the
    ''' last position it shares with BaseCombo, and index 23 the last it shares with
    ''' FilterFieldComboBox.
    ''' </summary>
    Private Sub PopulateTertiaryCombo()
        EncodingComboBox.Text = ResourceStrings.GetString(10507)
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10512))
        Dim itemIndex1 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10517))
        Dim itemIndex2 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10522))
        Dim itemIndex3 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10527))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10532))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10537))
        Dim itemIndex4 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10542))
        Dim itemIndex5 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10547))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10552))
        ' 10502 again takes index 9, so the opening ten entries are identical across all three
        ' boxes.
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10502))
        Dim itemIndex6 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10557))
        Dim itemIndex7 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10562))
        Dim itemIndex8 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10567))
        Dim itemIndex9 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10572))
        Dim itemIndex10 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10577))
        Dim itemIndex11 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10582))
        Dim itemIndex12 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10587))
        Dim itemIndex13 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10592))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10597))
        Dim itemIndex14 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10602))
        Dim itemIndex15 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10607))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10612))
        Dim itemIndex16 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10617))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10622))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10627))
        Dim itemIndex17 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10632))
        Dim itemIndex18 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10637))
        Dim itemIndex19 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10642))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10647))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10652))
        ' 10657 at index 30 closes the part copied from BaseCombo; every entry added after this
        ' appears only in this box.
        Dim itemIndex20 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10657))
        ' From here the IDs rise by five with no gaps, so ID n sits at index 30 + (n - 10657) / 5.
        ' For example, 10662 gives index 31 and 10802 gives (10802 - 10657) / 5 = 29, so index 59.
        Dim itemIndex21 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10662))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10667))
        Dim itemIndex22 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10672))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10677))
        Dim itemIndex23 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10682))
        Dim itemIndex24 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10687))
        Dim itemIndex25 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10692))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10697))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10702))
        Dim itemIndex26 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10707))
        Dim itemIndex27 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10712))
        Dim itemIndex28 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10717))
        Dim itemIndex29 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10722))
        Dim itemIndex30 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10727))
        Dim itemIndex31 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10732))
        Dim itemIndex32 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10737))
        Dim itemIndex33 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10742))
        Dim itemIndex34 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10747))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10752))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10757))
        Dim itemIndex35 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10762))
        Dim itemIndex36 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10767))
        Dim itemIndex37 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10772))
        Dim itemIndex38 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10777))
        Dim itemIndex39 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10782))
        EncodingComboBox.Items.Add(ResourceStrings.GetString(10787))
        Dim itemIndex40 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10792))
        Dim itemIndex41 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10797))
        ' This last Add leaves the list with 60 entries, indices 0 through 59.
        Dim itemIndex42 = EncodingComboBox.Items.Add(ResourceStrings.GetString(10802))

    End Sub

End Class
