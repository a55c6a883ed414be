''' <summary>
''' After Fresh(), checks inside RunUi that the window MainWindow() returns is visible with its
''' expected caption, the four menu buttons' texts in order, and both the search and property panels
''' shown.
''' </summary>
Public Class BuildTests
    <Fact>
    Public Sub MainWindowOpensWithItsTitleMenuAndPanels()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  Assert.Equal("Ralrolin Refractive Index Meter II v2.0.2-W-23", form.Text)
                  Assert.True(form.Visible)
                  Assert.Equal({"R.I. Reading", "Dictionary", "Tutorial", "Contact Us"}, {form.btnRIReading.Text, form.btnDictionary.Text, form.btnTutorial.Text, form.btnContactUs.Text})
                  Assert.True(form.gbSearch2.Visible)
                  Assert.True(form.gbProperty.Visible)
              End Sub)
    End Sub
End Class
