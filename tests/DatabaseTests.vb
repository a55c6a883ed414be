''' <summary>
''' Drives the main window's stone database through its controls and checks the listed stones, the
''' count label and the property fields. Each test starts with Fresh() and works inside RunUi;
''' Search ticks criteria boxes, fills their values and presses Search, and Dictionary presses
''' Dictionary and waits for tmrDB to stop. The tests cover matching, clearing, the criteria only
''' Dictionary mode offers, the older radio-button panel, Enter as a trigger, inclusive ranges,
''' input warnings and a comma decimal separator.
''' </summary>
Public Class DatabaseTests
    ''' <summary>Ticks each box given, fills its value and presses Search.</summary>
    Private Shared Function Search(ByVal form As PRIM.PRIME_Main, ByVal ParamArray criteria() As Object) As String()
        ' criteria alternates a CheckBox and its value, e.g. (form.ckbRI, "1.544", form.ckbName,
        ' "ru"); each box must be enabled before it is ticked, and a box whose name isn't listed
        ' is ticked without a value.
        For i As Integer = 0 To criteria.Length - 1 Step 2
            Dim tick As CheckBox = criteria(i)
            Assert.True(tick.Enabled, tick.Name & " is not offered")
            tick.Checked = True
            Select Case tick.Name
                Case "ckbRI" : form.txtS2RI.Text = criteria(i + 1)
                Case "ckbSG" : form.txtS2SG.Text = criteria(i + 1)
                Case "ckbHardness" : form.txtS2Hardness.Text = criteria(i + 1)
                Case "ckbName" : form.txtS2Name.Text = criteria(i + 1)
                Case "ckbFamily" : form.txtS2Family.Text = criteria(i + 1)
                Case "ckbColor" : form.cboS2Color.Text = criteria(i + 1)
            End Select
        Next
        form.btnSearch2.PerformClick()
        Return Stones(form)
    End Function

    Private Shared Function Dictionary(ByVal form As PRIM.PRIME_Main) As String()
        form.btnDictionary.PerformClick()
        ' Asserts that WaitFor sees tmrDB disabled before the list is read, so the dictionary load
        ' has ended.
        Assert.True(WaitFor(Function() Not form.tmrDB.Enabled))
        Return Stones(form)
    End Function

    <Fact>
    Public Sub SearchPanelListsMatchingStonesAndFillsTheProperties()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  Dim quartz = Search(form, form.ckbRI, "1.544")
                  ' Assert.Subset checks that all six quartz varieties are among the results;
                  ' other stones may appear, but not Rock Crystal or Ruby.
                  Assert.Subset(New HashSet(Of String)(quartz), New HashSet(Of String)({"Quartz", "Amethyst", "Citrine", "Rose Quartz", "Smoky Quartz", "Tiger's Eye"}))
                  Assert.DoesNotContain("Rock Crystal", quartz)
                  Assert.DoesNotContain("Ruby", quartz)
                  ' The count label and the grid's rows, leaving out the new-row placeholder, must
                  ' both match the number of results.
                  Assert.Equal(quartz.Length.ToString(), form.lblTotalStone.Text)
                  Assert.Equal(quartz.Length, form.cboStone.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                  ' The property fields show Amethyst, the stone cboPName holds after the search;
                  ' 1.544 falls inside its range 1.544 - 1.553.
                  Assert.Equal("Amethyst", form.cboPName.Text)
                  Assert.Equal({"Quartz", "1.544 - 1.553", "2.65", "7", "0.009"}, {form.txtPFamily.Text, form.txtPRI.Text, form.txtPSG.Text, form.txtPHardness.Text, form.txtPBiref.Text})
                  Assert.All({form.txtPDesc1, form.txtPDesc2, form.txtPDesc3}, Sub(box) Assert.NotEqual("", box.Text))

                  form.btnClearAll2.PerformClick()
                  ' Name search ignores case: 'ruby' matches Ruby and nothing else.
                  Assert.Equal({"Ruby"}, Search(form, form.ckbName, "ruby"))
              End Sub)
    End Sub

    <Fact>
    Public Sub ClearAllClearsTheTicksValuesAndResults()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' After a two-criteria search, Clear All must untick both boxes and empty their
                  ' values, the list, the count and the property fields.
                  Search(form, form.ckbRI, "1.762", form.ckbName, "ru")
                  form.btnClearAll2.PerformClick()
                  Assert.False(form.ckbRI.Checked Or form.ckbName.Checked)
                  Assert.Equal("", form.txtS2RI.Text & form.txtS2Name.Text)
                  Assert.Empty(Stones(form))
                  Assert.Equal("0", form.lblTotalStone.Text)
                  Assert.Equal("", form.txtPFamily.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub DictionaryListsEveryStoneAndOffersEveryCriterionUntilRIReading()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' Outside Dictionary mode SG is disabled and Family hidden; the Dictionary
                  ' button lists all 36 stones and offers both.
                  Assert.False(form.ckbSG.Enabled Or form.ckbFamily.Visible)
                  Dim all = Dictionary(form)
                  Assert.Equal(36, all.Length)
                  Assert.Equal("36", form.lblTotalStone.Text)
                  Assert.True(form.ckbSG.Enabled And form.ckbHardness.Enabled And form.ckbColor.Enabled And form.ckbFamily.Enabled And form.ckbFamily.Visible)
                  form.cboPName.SelectedIndex = Array.IndexOf(all, "Ruby")
                  Assert.Equal({"Corundum", "1.762 - 1.770"}, {form.txtPFamily.Text, form.txtPRI.Text})

                  Assert.Equal({"Diamond"}, Search(form, form.ckbSG, "3.52", form.ckbHardness, "10"))
                  form.btnClearAll2.PerformClick()
                  ' Unlike in ClearAllClearsTheTicksValuesAndResults, Clear All in Dictionary mode
                  ' brings the full 36-stone list back rather than emptying it.
                  Assert.Equal(36, Stones(form).Length)
                  ' Colour Red with family 'corundum' in lower case must include Ruby and leave
                  ' out Spinel.
                  Assert.Contains("Ruby", Search(form, form.ckbColor, "Red", form.ckbFamily, "corundum"))
                  Assert.DoesNotContain("Spinel", Stones(form))

                  ' R.I. Reading empties the list and withdraws the Dictionary-only criteria
                  ' again.
                  form.btnRIReading.PerformClick()
                  Assert.Empty(Stones(form))
                  Assert.False(form.ckbSG.Enabled Or form.ckbFamily.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub OlderSearchPanelSearchesTheBoxItsRadioChooses()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' The older panel's radio buttons choose which single box is enabled; the click
                  ' and the Enter key are raised through the controls' protected On handlers.
                  form.rdbName.Checked = True
                  Assert.True(form.txtSName.Enabled)
                  Assert.False(form.txtSRI.Enabled)
                  form.txtSName.Text = "ruby"
                  Raise(form.btnSearch, "OnClick", EventArgs.Empty)
                  Assert.Equal({"Ruby"}, Stones(form))

                  form.rdbRI.Checked = True
                  Assert.False(form.txtSName.Enabled)
                  form.txtSRI.Text = "1.762"
                  Raise(form.txtSRI, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                  ' 1.762 lies within both Ruby's and Sapphire's ranges, so both are listed.
                  Assert.Equal({"Ruby", "Sapphire"}, Stones(form))
              End Sub)
    End Sub

    <Fact>
    Public Sub EnterInASearchBoxSearches()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  form.ckbName.Checked = True
                  form.txtS2Name.Text = "dia"
                  Raise(form.txtS2Name, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                  Assert.Equal({"Diamond"}, Stones(form))
                  form.btnClearAll2.PerformClick()
                  form.ckbRI.Checked = True
                  form.txtS2RI.Text = "2.418"
                  ' Only Enter starts a search; another key, here 8, leaves the list empty.
                  Raise(form.txtS2RI, "OnKeyDown", New KeyEventArgs(Keys.D8))
                  Assert.Empty(Stones(form))
                  Raise(form.txtS2RI, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                  Assert.Equal({"Diamond"}, Stones(form))
              End Sub)
    End Sub

    <Fact>
    Public Sub RangesAreInclusiveAndNamesMayHoldAQuote()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  Dictionary(form)
                  ' Ruby's range is 1.762 - 1.770, so its upper bound 1.770 matches and 1.771
                  ' doesn't.
                  Assert.Contains("Ruby", Search(form, form.ckbRI, "1.770"))
                  form.btnClearAll2.PerformClick()
                  Assert.DoesNotContain("Ruby", Search(form, form.ckbRI, "1.771"))
                  form.btnClearAll2.PerformClick()
                  ' Diamond matched SG 3.52 with hardness 10 in an earlier test, so hardness 9.5
                  ' leaves it out.
                  Assert.DoesNotContain("Diamond", Search(form, form.ckbSG, "3.52", form.ckbHardness, "9.5"))
                  form.btnClearAll2.PerformClick()
                  ' A name holding an apostrophe still searches and finds Tiger's Eye.
                  Assert.Equal({"Tiger's Eye"}, Search(form, form.ckbName, "tiger's"))
              End Sub)
    End Sub

    <Fact>
    Public Sub AWrongSeparatorANonNumberOrAnEmptyTickedBoxWarnsAndSearchesNothing()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  form.ckbRI.Checked = True
                  ' With '.' as separator, a comma or a non-number warns and clears the box as it
                  ' is typed, before any search.
                  form.txtS2RI.Text = "1,544"
                  Assert.True(WaitFor(Function() ShownText().Contains("Please use '.' for decimals!")))
                  Assert.Equal("", form.txtS2RI.Text)
                  form.txtS2RI.Text = "abc"
                  Assert.True(WaitFor(Function() ShownText().Contains("Please insert number only!")))
                  Assert.Equal("", form.txtS2RI.Text)

                  ' A ticked box left empty warns on Search and lists nothing, with the count at
                  ' 0.
                  form.btnSearch2.PerformClick()
                  Assert.True(WaitFor(Function() ShownText().Contains("Please enter R.I. value!")))
                  Assert.Empty(Stones(form))
                  Assert.Equal("0", form.lblTotalStone.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub ACommaSeparatorIsSearchedAsAPoint()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' With decimalSeparator set to ',', the comma form is accepted and searched as
                  ' 1.762, while a point now warns.
                  SetField(form, "decimalSeparator", ",")
                  Assert.Equal({"Ruby", "Sapphire"}, Search(form, form.ckbRI, "1,762"))
                  form.btnClearAll2.PerformClick()
                  form.ckbRI.Checked = True
                  form.txtS2RI.Text = "1.762"
                  Assert.True(WaitFor(Function() ShownText().Contains("Please use ',' for decimals!")))
              End Sub)
    End Sub
End Class
