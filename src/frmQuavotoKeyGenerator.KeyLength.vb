' Recomputes the delimiter-spacing choices and the key-count figures whenever the key-length
' selection changes. cmbKeyLength.SelectedIndexChanged calls sbFillDelimiterSpace and then
' sbMaxKeys, and both work only from cmbKeyLength.SelectedIndex. Both return at once while the
' shared flag varIsDelimiterSpacing is True, so while it is set a new key length changes neither
' the spacing list nor the counts. sbMaxKeys also reads the character-type radio buttons, the case
' radio buttons and chkAllowDuplicate. A separate focus handler passes grbCharacterType to
' sbEnableCharTypes. The Imports line lets members of modDKG be used here without qualification.
Imports QuickKeyGenerator.modDKG

Partial Public Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time rdoAlphaNumeric receives focus, which can happen without its Checked state
    ''' changing, so sbEnableCharTypes may be called for grbCharacterType more than once for the
    ''' same choice.
    ''' </summary>
    Private Sub rdoAlphaNumeric_GotFocus(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles rdoAlphaNumeric.GotFocus
        sbEnableCharTypes(grbCharacterType)
    End Sub

    ''' <summary>
    ''' Rebuilds cmbDelimiterSpacing from cmbKeyLength.SelectedIndex and picks a default entry.
    ''' Every list holds exactly the divisors of SelectedIndex + 1 that are smaller than that
    ''' number. For example, index 11 gives 12, whose smaller divisors are 1, 2, 3, 4 and 6. Index 0
    ''' leaves the list empty. Every non-empty case enables the combo box and passes grbDelimiters
    ''' to sbEnableCharTypes, and index 0 passes it to sbDisableCharTypes.
    ''' </summary>
    Private Sub sbFillDelimiterSpace()
        ' Leaves the spacing list as it is while varIsDelimiterSpacing is True, which sbMaxKeys
        ' also checks.
        If varIsDelimiterSpacing Then Exit Sub
        ' Clearing first keeps entries from a previous key length from piling up, since each
        ' branch below only adds.
        cmbDelimiterSpacing.Items.Clear()
        With cmbKeyLength
            ' Index 0 has no divisor smaller than 1, so the list stays empty and the combo box is
            ' disabled instead of being given a default.
            If .SelectedIndex = 0 Then
                cmbDelimiterSpacing.Items.Clear()
                cmbDelimiterSpacing.Enabled = False
                sbDisableCharTypes(grbDelimiters)
            ' These indexes give SelectedIndex + 1 = 2, 3, 5, 7, 11, 13, 17, 19, 23, 29 or 31.
            ' Each is prime, so 1 is the only entry and it is selected.
            ElseIf .SelectedIndex = 1 Or .SelectedIndex = 2 Or _
            .SelectedIndex = 4 Or .SelectedIndex = 6 Or .SelectedIndex = 10 Or _
            .SelectedIndex = 12 Or .SelectedIndex = 16 Or .SelectedIndex = 18 Or _
            .SelectedIndex = 22 Or .SelectedIndex = 28 Or .SelectedIndex = 30 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.SelectedIndex = 0
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 3 gives 4, listing 1 and 2. Selecting position 1 makes 2 the default rather
            ' than 1.
            ElseIf .SelectedIndex = 3 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 5 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 7 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 8 gives 9, listing 1 and 3. Unlike most branches, this one selects position 0,
            ' so the default is 1.
            ElseIf .SelectedIndex = 8 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.SelectedIndex = 0
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 9 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(5)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 11 gives 12, listing 1, 2, 3, 4 and 6. Position 2 makes 3 the default.
            ElseIf .SelectedIndex = 11 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(6)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 13 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(7)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 14 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(5)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 15 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(8)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 17 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(6)
                cmbDelimiterSpacing.Items.Add(9)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 19 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(5)
                cmbDelimiterSpacing.Items.Add(10)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 20 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(7)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 21 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(11)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 23 gives 24, listing seven divisors. Position 3 makes 4 the default.
            ElseIf .SelectedIndex = 23 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(6)
                cmbDelimiterSpacing.Items.Add(8)
                cmbDelimiterSpacing.Items.Add(12)
                cmbDelimiterSpacing.SelectedIndex = 3
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 24 gives 25, listing only 1 and 5. Position 0 makes 1 the default.
            ElseIf .SelectedIndex = 24 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(5)
                cmbDelimiterSpacing.SelectedIndex = 0
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 25 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(13)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 26 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(9)
                cmbDelimiterSpacing.SelectedIndex = 1
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ElseIf .SelectedIndex = 27 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(7)
                cmbDelimiterSpacing.Items.Add(14)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            ' Index 29 gives 30, listing seven divisors. Position 3 makes 5 the default.
            ElseIf .SelectedIndex = 29 Then
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(3)
                cmbDelimiterSpacing.Items.Add(5)
                cmbDelimiterSpacing.Items.Add(6)
                cmbDelimiterSpacing.Items.Add(10)
                cmbDelimiterSpacing.Items.Add(15)
                cmbDelimiterSpacing.SelectedIndex = 3
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            Else
                ' Reached by any index not matched above, including 31, 32 and -1 when nothing is
                ' selected. It always lists 1, 2, 4, 8 and 16, the smaller divisors of 32, and
                ' selects 4.
                cmbDelimiterSpacing.Items.Add(1)
                cmbDelimiterSpacing.Items.Add(2)
                cmbDelimiterSpacing.Items.Add(4)
                cmbDelimiterSpacing.Items.Add(8)
                cmbDelimiterSpacing.Items.Add(16)
                cmbDelimiterSpacing.SelectedIndex = 2
                cmbDelimiterSpacing.Enabled = True
                sbEnableCharTypes(grbDelimiters)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets lblMaxKeys to the largest number of keys offered and sets txtNumberOfKeys to a default
    ''' count. The choice depends on the character-type radio button, on whether a single case is
    ''' chosen, and on cmbKeyLength.SelectedIndex. Across every branch, the label never exceeds
    ''' 5,000,000 and the text box never exceeds 100,000. Both receive comma-grouped text such as
    ''' "100,000", so any code that reads txtNumberOfKeys sees those commas.
    ''' </summary>
    Private Sub sbMaxKeys()
        ' Leaves the label and the text box unchanged while varIsDelimiterSpacing is True.
        If varIsDelimiterSpacing Then Exit Sub
        ' The label starts empty and each branch appends one figure. If no radio button is
        ' checked, or the index lies outside 0 to 32, the label stays empty and txtNumberOfKeys
        ' keeps its previous text.
        lblMaxKeys.Text = ""
        ' Digits only: for indexes 0 to 3 the figure is 10 raised to SelectedIndex + 1. For
        ' example, index 2 gives 10^3 = 1,000 for both the label and the text box.
        If rdoNumeric.Checked Then
            With cmbKeyLength
                If .SelectedIndex = 0 Then
                    lblMaxKeys.Text &= "10"
                    txtNumberOfKeys.Text = "10"
                ElseIf .SelectedIndex = 1 Then
                    lblMaxKeys.Text &= "100"
                    txtNumberOfKeys.Text = "100"
                ElseIf .SelectedIndex = 2 Then
                    lblMaxKeys.Text &= "1,000"
                    txtNumberOfKeys.Text = "1,000"
                ElseIf .SelectedIndex = 3 Then
                    lblMaxKeys.Text &= "10,000"
                    txtNumberOfKeys.Text = "10,000"
                ' Index 4 shows 99,000 instead of a power of ten.
                ElseIf .SelectedIndex = 4 Then
                    lblMaxKeys.Text &= "99,000"
                    txtNumberOfKeys.Text = "99,000"
                ' From index 5 on, the label and the text box differ. The label shows 1,000,000
                ' here, but the default count is held at 100,000.
                ElseIf .SelectedIndex = 5 Then
                    lblMaxKeys.Text &= "1,000,000"
                    txtNumberOfKeys.Text = "100,000"
                ' Indexes 6 to 32 share the same capped pair, 5,000,000 and 100,000. An index
                ' outside this range matches no branch.
                ElseIf .SelectedIndex = 6 Or .SelectedIndex = 7 Or .SelectedIndex = 8 _
                Or .SelectedIndex = 9 Or .SelectedIndex = 10 Or .SelectedIndex = 11 Or _
                .SelectedIndex = 12 Or .SelectedIndex = 13 Or .SelectedIndex = 14 Or _
                .SelectedIndex = 15 Or .SelectedIndex = 16 Or .SelectedIndex = 17 Or _
                .SelectedIndex = 18 Or .SelectedIndex = 19 Or .SelectedIndex = 20 Or _
                .SelectedIndex = 21 Or .SelectedIndex = 22 Or .SelectedIndex = 23 Or _
                .SelectedIndex = 24 Or .SelectedIndex = 25 Or .SelectedIndex = 26 Or _
                .SelectedIndex = 27 Or .SelectedIndex = 28 Or .SelectedIndex = 29 Or _
                .SelectedIndex = 30 Or .SelectedIndex = 31 Or .SelectedIndex = 32 Then
                    lblMaxKeys.Text &= "5,000,000"
                    txtNumberOfKeys.Text = "100,000"
                End If
            End With
        ElseIf rdoAlbhabetic.Checked Then
            ' A single case gives 26 letters, so index 0 shows 26 and index 1 shows 26^2 = 676.
            ' From index 3 on, the default count drops to 100,000 even though the label shows 26^4
            ' = 456,976.
            If rdoUpper.Checked Or rdoLower.Checked Then
                With cmbKeyLength
                    If .SelectedIndex = 0 Then
                        lblMaxKeys.Text &= "26"
                        txtNumberOfKeys.Text = "26"
                    ElseIf .SelectedIndex = 1 Then
                        lblMaxKeys.Text &= "676"
                        txtNumberOfKeys.Text = "676"
                    ElseIf .SelectedIndex = 2 Then
                        lblMaxKeys.Text &= "17,500"
                        txtNumberOfKeys.Text = "17,500"
                    ElseIf .SelectedIndex = 3 Then
                        lblMaxKeys.Text &= "456,976"
                        txtNumberOfKeys.Text = "100,000"
                    ElseIf .SelectedIndex = 4 Or .SelectedIndex = 5 Or .SelectedIndex = 6 _
                    Or .SelectedIndex = 7 Or .SelectedIndex = 8 Or .SelectedIndex = 9 Or _
                    .SelectedIndex = 10 Or .SelectedIndex = 11 Or .SelectedIndex = 12 Or _
                    .SelectedIndex = 13 Or .SelectedIndex = 14 Or .SelectedIndex = 15 Or _
                    .SelectedIndex = 16 Or .SelectedIndex = 17 Or .SelectedIndex = 18 Or _
                    .SelectedIndex = 19 Or .SelectedIndex = 20 Or .SelectedIndex = 21 Or _
                    .SelectedIndex = 22 Or .SelectedIndex = 23 Or .SelectedIndex = 24 Or _
                    .SelectedIndex = 25 Or .SelectedIndex = 26 Or .SelectedIndex = 27 Or _
                    .SelectedIndex = 28 Or .SelectedIndex = 29 Or .SelectedIndex = 30 Or _
                    .SelectedIndex = 31 Or .SelectedIndex = 32 Then
                        lblMaxKeys.Text &= "5,000,000"
                        txtNumberOfKeys.Text = "100,000"
                    End If
                End With
            Else
                ' Neither rdoUpper nor rdoLower is checked, so both cases count and there are 52
                ' letters. Index 1 gives 52^2 = 2,704. Index 2 already holds the default count at
                ' 100,000, and from index 3 on the capped pair applies.
                With cmbKeyLength
                    If .SelectedIndex = 0 Then
                        lblMaxKeys.Text &= "52"
                        txtNumberOfKeys.Text = "52"
                    ElseIf .SelectedIndex = 1 Then
                        lblMaxKeys.Text &= "2,704"
                        txtNumberOfKeys.Text = "2,704"
                    ElseIf .SelectedIndex = 2 Then
                        lblMaxKeys.Text &= "135,000"
                        txtNumberOfKeys.Text = "100,000"
                    ElseIf .SelectedIndex = 3 Or .SelectedIndex = 4 Or .SelectedIndex = 5 Or _
                    .SelectedIndex = 6 Or .SelectedIndex = 7 Or .SelectedIndex = 8 Or _
                    .SelectedIndex = 9 Or .SelectedIndex = 10 Or .SelectedIndex = 11 Or _
                    .SelectedIndex = 12 Or .SelectedIndex = 13 Or .SelectedIndex = 14 Or _
                    .SelectedIndex = 15 Or .SelectedIndex = 16 Or .SelectedIndex = 17 Or _
                    .SelectedIndex = 18 Or .SelectedIndex = 19 Or .SelectedIndex = 20 Or _
                    .SelectedIndex = 21 Or .SelectedIndex = 22 Or .SelectedIndex = 23 Or _
                    .SelectedIndex = 24 Or .SelectedIndex = 25 Or .SelectedIndex = 26 Or _
                    .SelectedIndex = 27 Or .SelectedIndex = 28 Or .SelectedIndex = 29 Or _
                    .SelectedIndex = 30 Or .SelectedIndex = 31 Or .SelectedIndex = 32 Then
                        lblMaxKeys.Text &= "5,000,000"
                        txtNumberOfKeys.Text = "100,000"
                    End If
                End With
            End If
        ElseIf rdoAlphaNumeric.Checked Then
            ' A single case plus digits gives 26 + 10 = 36 characters. Index 1 gives 36^2 = 1,296,
            ' and index 3 shows 36^4 = 1,679,616 with a default count of 100,000.
            If rdoUpper.Checked Or rdoLower.Checked Then
                With cmbKeyLength
                    If .SelectedIndex = 0 Then
                        lblMaxKeys.Text &= "36"
                        txtNumberOfKeys.Text = "36"
                    ElseIf .SelectedIndex = 1 Then
                        lblMaxKeys.Text &= "1,296"
                        txtNumberOfKeys.Text = "1,296"
                    ElseIf .SelectedIndex = 2 Then
                        lblMaxKeys.Text &= "46,000"
                        txtNumberOfKeys.Text = "46,000"
                    ElseIf .SelectedIndex = 3 Then
                        lblMaxKeys.Text &= "1,679,616"
                        txtNumberOfKeys.Text = "100,000"
                    ElseIf .SelectedIndex = 4 Or .SelectedIndex = 5 Or .SelectedIndex = 6 _
                    Or .SelectedIndex = 7 Or .SelectedIndex = 8 Or .SelectedIndex = 9 Or _
                    .SelectedIndex = 10 Or .SelectedIndex = 11 Or .SelectedIndex = 12 Or _
                    .SelectedIndex = 13 Or .SelectedIndex = 14 Or .SelectedIndex = 15 Or _
                    .SelectedIndex = 16 Or .SelectedIndex = 17 Or .SelectedIndex = 18 Or _
                    .SelectedIndex = 19 Or .SelectedIndex = 20 Or .SelectedIndex = 21 Or _
                    .SelectedIndex = 22 Or .SelectedIndex = 23 Or .SelectedIndex = 24 Or _
                    .SelectedIndex = 25 Or .SelectedIndex = 26 Or .SelectedIndex = 27 Or _
                    .SelectedIndex = 28 Or .SelectedIndex = 29 Or .SelectedIndex = 30 Or _
                    .SelectedIndex = 31 Or .SelectedIndex = 32 Then
                        lblMaxKeys.Text &= "5,000,000"
                        txtNumberOfKeys.Text = "100,000"
                    End If
                End With
            Else
                ' Both cases plus digits give 62 characters. Index 1 gives 62^2 = 3,844, and index
                ' 2 already caps the default count at 100,000.
                With cmbKeyLength
                    If .SelectedIndex = 0 Then
                        lblMaxKeys.Text &= "62"
                        txtNumberOfKeys.Text = "62"
                    ElseIf .SelectedIndex = 1 Then
                        lblMaxKeys.Text &= "3,844"
                        txtNumberOfKeys.Text = "3,844"
                    ElseIf .SelectedIndex = 2 Then
                        lblMaxKeys.Text &= "200,000"
                        txtNumberOfKeys.Text = "100,000"
                    ElseIf .SelectedIndex = 3 Or .SelectedIndex = 4 Or .SelectedIndex = 5 _
                    Or .SelectedIndex = 6 Or .SelectedIndex = 7 Or .SelectedIndex = 8 Or _
                    .SelectedIndex = 9 Or .SelectedIndex = 10 Or .SelectedIndex = 11 Or _
                    .SelectedIndex = 12 Or .SelectedIndex = 13 Or .SelectedIndex = 14 Or _
                    .SelectedIndex = 15 Or .SelectedIndex = 16 Or .SelectedIndex = 17 Or _
                    .SelectedIndex = 18 Or .SelectedIndex = 19 Or .SelectedIndex = 20 Or _
                    .SelectedIndex = 21 Or .SelectedIndex = 22 Or .SelectedIndex = 23 Or _
                    .SelectedIndex = 24 Or .SelectedIndex = 25 Or .SelectedIndex = 26 Or _
                    .SelectedIndex = 27 Or .SelectedIndex = 28 Or .SelectedIndex = 29 Or _
                    .SelectedIndex = 30 Or .SelectedIndex = 31 Or .SelectedIndex = 32 Then
                        lblMaxKeys.Text &= "5,000,000"
                        txtNumberOfKeys.Text = "100,000"
                    End If
                End With
            End If
        End If
        ' When duplicates are both enabled and checked, this overrides whatever the branches above
        ' produced. The label is set to 5,000,000 and the text box to 100,000 whatever the key
        ' length or character type.
        If chkAllowDuplicate.Enabled And chkAllowDuplicate.Checked Then
            lblMaxKeys.Text = ""
            lblMaxKeys.Text &= "5,000,000"
            txtNumberOfKeys.Text = "100,000"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A new key length refreshes the spacing list first and then the key counts. Each reads the
    ''' new SelectedIndex on its own, and each does nothing while varIsDelimiterSpacing is True.
    ''' </summary>
    Private Sub cmbKeyLength_SelectedIndexChanged(ByVal sender As Object, _
                                                  ByVal e As System.EventArgs) _
                                                  Handles cmbKeyLength.SelectedIndexChanged
        sbFillDelimiterSpace()
        sbMaxKeys()
    End Sub

End Class
