' Opens the tile editor form for whichever tile on this form has keyboard focus when
' btncontexteditor is clicked. The click handler tests 84 tile controls, six groups of fourteen
' with prefixes i, w, l, p, s and f and indices 0 to 13. For the focused tile it shows Editor and
' sends two things: the tile's control name into Editor.txtnr and a readable "Group - Button N"
' label into Editor.listtab.SelectedItem. The handler keeps no state on frmmain, so the Editor
' form's two controls are the only channel through which the editor learns which tile it is
' working on.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Tests the tiles in a fixed order: Internet, Work, Learn, Play, Settings, then Favorites,
    ''' each from index 0 to 13. The blocks are separate If statements, not an ElseIf chain, so
    ''' every tile's Focused flag is read on each click. When no tile has focus, none of the blocks
    ''' runs, and the editor is neither shown nor changed.
    ''' </summary>
    Private Sub btncontexteditor_Click(sender As Object, e As EventArgs) Handles btncontexteditor.Click

        ' Focused is true only for the control that holds keyboard input at this moment, and only
        ' one control holds it at a time, so at most one tile can pass this test in a single
        ' click.
        If i0.Focused = True Then
            ' VB reads this as (Editor.Focus() = MaximizeBox) = True. It calls Editor.Focus(),
            ' which tries to move input focus to the editor and reports whether it worked, and
            ' compares that Boolean with this form's own MaximizeBox. The Else branch runs when
            ' the two differ. For example, with MaximizeBox True and a hidden editor that cannot
            ' take focus, Focus returns False, False = True gives False, and the editor is shown.
            ' With both True, the empty branch runs and nothing is sent.
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                ' Show runs before the two assignments. So when the editor appears for the first
                ' time, its Load event has already finished by the time the tile name and
                ' selection are written, and the values set here are the last ones applied. On an
                ' editor that is already visible, Show leaves it on screen.
                Editor.Show()
                ' The tile is named to the editor as text: its one-letter group prefix followed by
                ' its zero-based index, here "i0". The string is a literal and is not read from
                ' the control, so renaming a tile on the form means changing this text by hand.
                Editor.txtnr.Text = "i0"
                ' The same tile goes to listtab in readable form: the group name plus the index
                ' raised by one, so index 0 becomes "Internet - Button 1".
                Editor.listtab.SelectedItem = "Internet - Button 1"
            End If
        End If
        ' Every later block copies the first one and differs only in the tile it tests and the two
        ' strings it sends. When editing one block, keep the tile, the name text and the label
        ' number in step.
        If i1.Focused = True Then
            ' As in the first block, Editor.Focus() is called inside this comparison. So focus may
            ' already have moved to the editor even when the empty branch is the one taken.
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i1"
                ' Index 1 becomes Button 2: in this handler each label number is the tile index
                ' plus one.
                Editor.listtab.SelectedItem = "Internet - Button 2"
            End If
        End If
        If i2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i2"
                Editor.listtab.SelectedItem = "Internet - Button 3"
            End If
        End If
        If i3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i3"
                Editor.listtab.SelectedItem = "Internet - Button 4"
            End If
        End If
        ' If one of i0 to i3 matched and Editor.Focus() succeeded, focus has left that tile and
        ' sits on the editor, so this and every later Focused test come out False for the rest of
        ' the click.
        If i4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i4"
                Editor.listtab.SelectedItem = "Internet - Button 5"
            End If
        End If
        If i5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i5"
                ' Tile i5 sends "i5" and selects "Internet - Button 6", the same tile written in
                ' the two notations the editor receives.
                Editor.listtab.SelectedItem = "Internet - Button 6"
            End If
        End If
        If i6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i6"
                Editor.listtab.SelectedItem = "Internet - Button 7"
            End If
        End If
        If i7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i7"
                Editor.listtab.SelectedItem = "Internet - Button 8"
            End If
        End If
        If i8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i8"
                Editor.listtab.SelectedItem = "Internet - Button 9"
            End If
        End If
        If i9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i9"
                Editor.listtab.SelectedItem = "Internet - Button 10"
            End If
        End If
        If i10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i10"
                ' Two-digit indices keep plain decimal form with no zero padding, so tile i10 is
                ' sent as "i10" and paired with "Button 11".
                Editor.listtab.SelectedItem = "Internet - Button 11"
            End If
        End If
        If i11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i11"
                Editor.listtab.SelectedItem = "Internet - Button 12"
            End If
        End If
        If i12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i12"
                Editor.listtab.SelectedItem = "Internet - Button 13"
            End If
        End If
        If i13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "i13"
                ' i13 is the last Internet tile, and 13 is the highest index in every group, so 14
                ' is the largest button number any label here carries.
                Editor.listtab.SelectedItem = "Internet - Button 14"
            End If
        End If
        ' The Work group starts here. Prefix w maps to the label word "Work", and numbering
        ' restarts at 0 for the name and 1 for the label, so w0 pairs with "Work - Button 1".
        If w0.Focused = True Then
            ' Tiles checked earlier cannot leave a second match behind. Once a block's
            ' Editor.Focus() call succeeds, no tile keeps focus, so the first focused tile in the
            ' fixed order is the only one handled.
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w0"
                Editor.listtab.SelectedItem = "Work - Button 1"
            End If
        End If
        If w1.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w1"
                Editor.listtab.SelectedItem = "Work - Button 2"
            End If
        End If
        If w2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w2"
                Editor.listtab.SelectedItem = "Work - Button 3"
            End If
        End If
        If w3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w3"
                Editor.listtab.SelectedItem = "Work - Button 4"
            End If
        End If
        If w4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                ' w4 sends "w4" and selects "Work - Button 5".
                Editor.txtnr.Text = "w4"
                Editor.listtab.SelectedItem = "Work - Button 5"
            End If
        End If
        If w5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w5"
                Editor.listtab.SelectedItem = "Work - Button 6"
            End If
        End If
        If w6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w6"
                Editor.listtab.SelectedItem = "Work - Button 7"
            End If
        End If
        If w7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w7"
                Editor.listtab.SelectedItem = "Work - Button 8"
            End If
        End If
        If w8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w8"
                Editor.listtab.SelectedItem = "Work - Button 9"
            End If
        End If
        If w9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w9"
                ' w9 selects "Work - Button 10": index 9 plus one.
                Editor.listtab.SelectedItem = "Work - Button 10"
            End If
        End If
        If w10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w10"
                Editor.listtab.SelectedItem = "Work - Button 11"
            End If
        End If
        If w11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w11"
                Editor.listtab.SelectedItem = "Work - Button 12"
            End If
        End If
        If w12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w12"
                Editor.listtab.SelectedItem = "Work - Button 13"
            End If
        End If
        If w13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "w13"
                Editor.listtab.SelectedItem = "Work - Button 14"
            End If
        End If
        ' The Learn group uses prefix l, a lowercase L, which is easy to misread as the digit 1.
        ' The name sent for this tile is "l0", with label "Learn - Button 1".
        If l0.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                ' Show is safe to reach whether or not the editor was opened from another tile
                ' earlier. It only makes the form visible, and the two lines after it overwrite
                ' whatever tile the editor held before.
                Editor.Show()
                Editor.txtnr.Text = "l0"
                Editor.listtab.SelectedItem = "Learn - Button 1"
            End If
        End If
        If l1.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l1"
                Editor.listtab.SelectedItem = "Learn - Button 2"
            End If
        End If
        If l2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l2"
                Editor.listtab.SelectedItem = "Learn - Button 3"
            End If
        End If
        If l3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l3"
                Editor.listtab.SelectedItem = "Learn - Button 4"
            End If
        End If
        If l4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l4"
                ' l4 sends "l4" and selects "Learn - Button 5".
                Editor.listtab.SelectedItem = "Learn - Button 5"
            End If
        End If
        If l5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l5"
                Editor.listtab.SelectedItem = "Learn - Button 6"
            End If
        End If
        If l6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l6"
                Editor.listtab.SelectedItem = "Learn - Button 7"
            End If
        End If
        If l7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l7"
                ' l7 goes to the editor as "l7" with "Learn - Button 8".
                Editor.listtab.SelectedItem = "Learn - Button 8"
            End If
        End If
        If l8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l8"
                Editor.listtab.SelectedItem = "Learn - Button 9"
            End If
        End If
        If l9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l9"
                Editor.listtab.SelectedItem = "Learn - Button 10"
            End If
        End If
        If l10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l10"
                Editor.listtab.SelectedItem = "Learn - Button 11"
            End If
        End If
        If l11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l11"
                Editor.listtab.SelectedItem = "Learn - Button 12"
            End If
        End If
        If l12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l12"
                Editor.listtab.SelectedItem = "Learn - Button 13"
            End If
        End If
        If l13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "l13"
                Editor.listtab.SelectedItem = "Learn - Button 14"
            End If
        End If
        ' The Play group uses prefix p: p0 through p13 pair with "Play - Button 1" through "Play -
        ' Button 14".
        If p0.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                ' Only this Else branch touches the editor's controls. When the Focus comparison
                ' comes out True, txtnr and listtab keep the values from the last tile sent.
                Editor.Show()
                Editor.txtnr.Text = "p0"
                Editor.listtab.SelectedItem = "Play - Button 1"
            End If
        End If
        If p1.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p1"
                Editor.listtab.SelectedItem = "Play - Button 2"
            End If
        End If
        If p2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p2"
                Editor.listtab.SelectedItem = "Play - Button 3"
            End If
        End If
        If p3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p3"
                Editor.listtab.SelectedItem = "Play - Button 4"
            End If
        End If
        If p4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                ' p4 sends "p4" and selects "Play - Button 5".
                Editor.txtnr.Text = "p4"
                Editor.listtab.SelectedItem = "Play - Button 5"
            End If
        End If
        If p5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p5"
                Editor.listtab.SelectedItem = "Play - Button 6"
            End If
        End If
        If p6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p6"
                Editor.listtab.SelectedItem = "Play - Button 7"
            End If
        End If
        If p7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p7"
                Editor.listtab.SelectedItem = "Play - Button 8"
            End If
        End If
        If p8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p8"
                Editor.listtab.SelectedItem = "Play - Button 9"
            End If
        End If
        If p9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p9"
                Editor.listtab.SelectedItem = "Play - Button 10"
            End If
        End If
        If p10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p10"
                Editor.listtab.SelectedItem = "Play - Button 11"
            End If
        End If
        If p11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p11"
                Editor.listtab.SelectedItem = "Play - Button 12"
            End If
        End If
        If p12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p12"
                Editor.listtab.SelectedItem = "Play - Button 13"
            End If
        End If
        If p13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "p13"
                Editor.listtab.SelectedItem = "Play - Button 14"
            End If
        End If
        ' The Settings group uses prefix s, and its labels start with the word "Settings". s0
        ' pairs with "Settings - Button 1".
        If s0.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s0"
                Editor.listtab.SelectedItem = "Settings - Button 1"
            End If
        End If
        If s1.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s1"
                Editor.listtab.SelectedItem = "Settings - Button 2"
            End If
        End If
        If s2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s2"
                Editor.listtab.SelectedItem = "Settings - Button 3"
            End If
        End If
        If s3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s3"
                Editor.listtab.SelectedItem = "Settings - Button 4"
            End If
        End If
        If s4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                ' s4 sends "s4" and selects "Settings - Button 5".
                Editor.txtnr.Text = "s4"
                Editor.listtab.SelectedItem = "Settings - Button 5"
            End If
        End If
        If s5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s5"
                Editor.listtab.SelectedItem = "Settings - Button 6"
            End If
        End If
        If s6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s6"
                Editor.listtab.SelectedItem = "Settings - Button 7"
            End If
        End If
        If s7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s7"
                Editor.listtab.SelectedItem = "Settings - Button 8"
            End If
        End If
        If s8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s8"
                Editor.listtab.SelectedItem = "Settings - Button 9"
            End If
        End If
        If s9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s9"
                ' s9 selects "Settings - Button 10", the first two-digit label in this group.
                Editor.listtab.SelectedItem = "Settings - Button 10"
            End If
        End If
        If s10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s10"
                Editor.listtab.SelectedItem = "Settings - Button 11"
            End If
        End If
        If s11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s11"
                Editor.listtab.SelectedItem = "Settings - Button 12"
            End If
        End If
        If s12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s12"
                Editor.listtab.SelectedItem = "Settings - Button 13"
            End If
        End If
        If s13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "s13"
                Editor.listtab.SelectedItem = "Settings - Button 14"
            End If
        End If
        ' The Favorites group is checked last, after all 70 tiles of the other five groups. A
        ' focused favourite tile is reached only when none of those matched, and any earlier match
        ' would already have moved focus to the editor.
        If f0.Focused = True Then
            ' The same focus comparison decides here as in every other block. If this form's
            ' MaximizeBox setting changes, the outcome of every block in the handler changes with
            ' it.
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f0"
                Editor.listtab.SelectedItem = "Favorites - Button 1"
            End If
        End If
        If f1.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f1"
                Editor.listtab.SelectedItem = "Favorites - Button 2"
            End If
        End If
        If f2.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f2"
                Editor.listtab.SelectedItem = "Favorites - Button 3"
            End If
        End If
        If f3.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f3"
                Editor.listtab.SelectedItem = "Favorites - Button 4"
            End If
        End If
        If f4.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f4"
                ' f4 sends "f4" and selects "Favorites - Button 5".
                Editor.listtab.SelectedItem = "Favorites - Button 5"
            End If
        End If
        If f5.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f5"
                Editor.listtab.SelectedItem = "Favorites - Button 6"
            End If
        End If
        If f6.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f6"
                Editor.listtab.SelectedItem = "Favorites - Button 7"
            End If
        End If
        If f7.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f7"
                Editor.listtab.SelectedItem = "Favorites - Button 8"
            End If
        End If
        If f8.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f8"
                Editor.listtab.SelectedItem = "Favorites - Button 9"
            End If
        End If
        If f9.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f9"
                Editor.listtab.SelectedItem = "Favorites - Button 10"
            End If
        End If
        If f10.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f10"
                Editor.listtab.SelectedItem = "Favorites - Button 11"
            End If
        End If
        If f11.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f11"
                ' f11 selects "Favorites - Button 12": index 11 plus one.
                Editor.listtab.SelectedItem = "Favorites - Button 12"
            End If
        End If
        If f12.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f12"
                Editor.listtab.SelectedItem = "Favorites - Button 13"
            End If
        End If
        ' This is the last tile checked. If neither this block nor any block above matched, the
        ' click ends with the editor left exactly as it was.
        If f13.Focused = True Then
            If Editor.Focus = MaximizeBox = True Then
                'případ, že je editor otevřenej
            Else
                Editor.Show()
                Editor.txtnr.Text = "f13"
                ' f13 selects "Favorites - Button 14", the last label this handler can produce.
                Editor.listtab.SelectedItem = "Favorites - Button 14"
            End If
        End If

    End Sub
End Class
