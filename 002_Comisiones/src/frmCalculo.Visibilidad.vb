' Sets up a calculation form in two ways. First, it shows or hides groups of controls and lines
' some of them up, depending on the current database name. Second, when Calculate is clicked, it
' records the two calendar end dates, covers the button with a progress panel, runs
' CalculateCommissions, and then shows the results overlay and the print button. Every visibility
' flag, the progress value and one horizontal position are read from NumericConstants with
' ReadInt32, and any nonzero value counts as true. App.AppState.DatabaseName is read on every pass
' through UpdateFieldVisibility.
Partial Public Class frmCalculo
    Inherits System.Windows.Forms.Form

    Private Sub UpdateFieldVisibility()
        ' This block uses substring matches, while the two blocks below need an exact database
        ' name match. Every flag comes from NumericConstants, and any nonzero value shows the
        ' control.
        If App.AppState.DatabaseName.Contains(App.StringTable.ReadInternedString(27082)) Or App.AppState.DatabaseName.Contains(App.StringTable.ReadInternedString(27099)) Or App.AppState.DatabaseName.Contains(App.StringTable.ReadInternedString(27106)) Then
            TitleLabel.Visible = App.NumericConstants.ReadInt32(11508) <> 0
            TextBoxCode.Visible = App.NumericConstants.ReadInt32(11512) <> 0
            LabelCode.Visible = App.NumericConstants.ReadInt32(11516) <> 0
            TextBoxRegion.Visible = App.NumericConstants.ReadInt32(11520) <> 0
            LabelAutoDebitCredited.Visible = App.NumericConstants.ReadInt32(11524) <> 0
            AutoDebitCreditedBox.Visible = App.NumericConstants.ReadInt32(11528) <> 0
            LabelAutoDebitDebited.Visible = App.NumericConstants.ReadInt32(11532) <> 0
            AutoDebitDebitedBox.Visible = App.NumericConstants.ReadInt32(11536) <> 0
        End If
        ' If a database name also matches the next block, that block sets these same four controls
        ' again and its values win.
        If App.AppState.DatabaseName = App.StringTable.ReadInternedString(27123) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(20255) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21155) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27144) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21641) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(20781) Then
            ' This block changes only these four automatic-debit controls and leaves every other
            ' control as it was before the call.
            LabelAutoDebit.Visible = App.NumericConstants.ReadInt32(11588) <> 0
            GridAutoDebit.Visible = App.NumericConstants.ReadInt32(11592) <> 0
            LabelAutoDebitPercent.Visible = App.NumericConstants.ReadInt32(11596) <> 0
            AutoDebitPercentBox.Visible = App.NumericConstants.ReadInt32(11600) <> 0
        End If
        ' This group covers both the card controls and the automatic-debit controls. It is also
        ' the only block that moves controls as well as showing or hiding them.
        If App.AppState.DatabaseName = App.StringTable.ReadInternedString(27161) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27186) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27207) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27228) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27247) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21297) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21785) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21439) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21359) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21069) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27266) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27293) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21587) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27322) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21003) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(21851) Or
            App.AppState.DatabaseName = App.StringTable.ReadInternedString(27341) Then
            LabelCardCredited.Visible = App.NumericConstants.ReadInt32(11740) <> 0
            CardCreditedBox.Visible = App.NumericConstants.ReadInt32(11744) <> 0
            LabelCardDebited.Visible = App.NumericConstants.ReadInt32(11748) <> 0
            CardDebitedBox.Visible = App.NumericConstants.ReadInt32(11752) <> 0
            UnreconciledCreditLabel.Visible = App.NumericConstants.ReadInt32(11756) <> 0
            LabelCardDiscount.Visible = App.NumericConstants.ReadInt32(11760) <> 0
            GridCardDiscount.Visible = App.NumericConstants.ReadInt32(11764) <> 0
            LabelCardPercent.Visible = App.NumericConstants.ReadInt32(11768) <> 0
            CardPercentBox.Visible = App.NumericConstants.ReadInt32(11772) <> 0
            LabelAutoDebit.Visible = App.NumericConstants.ReadInt32(11776) <> 0
            GridAutoDebit.Visible = App.NumericConstants.ReadInt32(11780) <> 0
            LabelAutoDebitPercent.Visible = App.NumericConstants.ReadInt32(11784) <> 0
            AutoDebitPercentBox.Visible = App.NumericConstants.ReadInt32(11788) <> 0
            ' The branch depends on OptionsPanel's visibility at the moment of the call, so the
            ' layout depends on whatever code last set that panel.
            If OptionsPanel.Visible = False Then
                ' The overlay copies DetailPanel's size and location before the flags are applied,
                ' so it covers exactly the same rectangle. If DetailPanel is moved afterwards, the
                ' overlay does not follow it.
                DetailOverlayPanel.Size = DetailPanel.Size
                DetailOverlayPanel.Location = DetailPanel.Location
                DetailPanel.Visible = App.NumericConstants.ReadInt32(11792) <> 0
                DetailOverlayPanel.Visible = App.NumericConstants.ReadInt32(11796) <> 0
            Else
                ' The hint panel lines up vertically with CardDebitedBox, and its horizontal position
                ' comes from a constant.
                HintPanel.Top = CardDebitedBox.Top
                HintPanel.Left = App.NumericConstants.ReadInt32(11800)
                HintPanel.Visible = App.NumericConstants.ReadInt32(11804) <> 0
            End If
            ' In both branches, the affinity controls move onto the card discount controls'
            ' positions and take over the same layout slots.
            LabelAffinity.Location = LabelCardDiscount.Location
            ' Only the locations of the affinity controls are set here; their visibility is left
            ' unchanged.
            GridAffinity.Location = GridCardDiscount.Location
            LabelAffinityPercent.Location = LabelCardPercent.Location
            AffinityPercentBox.Location = CardPercentBox.Location
        End If
    End Sub

    Private Sub CloseOnAcceptSalary(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptSalaryButton.Click
        ' _defaultInstance takes the current value of CalculoFormSlot before Close runs, so any
        ' code that runs during closing already sees that value.
        _defaultInstance = App.CalculoFormSlot.Value
        Close()

    End Sub


    ''' <summary>
    ''' Runs when CalculateButton is clicked. Both labels take each calendar's SelectionEnd, the
    ''' last day of its selection, formatted as a short date in the current culture.
    ''' </summary>
    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click
        ' StartCalendar also uses SelectionEnd, so a range selected on it shows the range's last
        ' day. For example, selecting days 3 through 7 gives day 7, not day 3.
        LabelEndDateValue.Text = EndCalendar.SelectionEnd.ToShortDateString()
        LabelStartDateValue.Text = StartCalendar.SelectionEnd.ToShortDateString
        CalculateButton.Visible = App.NumericConstants.ReadInt32(11808) <> 0
        ' The panel takes the button's position and size, so it fills exactly the space the button
        ' used.
        CalculatingPanel.Location = CalculateButton.Location
        CalculatingPanel.Size = CalculateButton.Size
        CalculatingPanel.Visible = App.NumericConstants.ReadInt32(11812) <> 0

        ' The progress bar is set to a constant value before the work starts, so a previous run's
        ' value does not carry over.
        LoadProgress.Value = App.NumericConstants.ReadInt32(11816)
        ' Refresh repaints now, so the panel and progress value appear before the direct, blocking
        ' call below keeps the form from repainting.
        Me.Refresh()

        ' If this call throws, the lines below never run, and the calculating panel and hidden
        ' button stay as they were set above.
        CalculateCommissions()

        CalculatingPanel.Visible = App.NumericConstants.ReadInt32(11820) <> 0

        OverlayPanel.Visible = App.NumericConstants.ReadInt32(11824) <> 0
        ' The print button moves into the calculate button's slot, so it appears where the user
        ' just clicked.
        PrintButton.Location = CalculateButton.Location
        PrintButton.Visible = App.NumericConstants.ReadInt32(11828) <> 0
    End Sub

End Class
