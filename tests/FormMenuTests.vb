''' <summary>
''' Shows the menu, ticks English and clicks each direction button through ClickThrough, which
''' cancels the modal form and returns its title, so each English title proves which form opened.
''' Unticking then gives the Japanese title while the menu stays visible. Finally resets the shared
''' flag for later tests.
''' </summary>
Public Class FormMenuTests
    <Fact>
    Public Sub EachButtonOpensItsFormInTheChosenLanguageAndCancelReturns()
        Using menu As New FormMenu
            menu.Show()
            Try
                menu.chkEnglish.Checked = True
                Assert.Equal("ANGLE CALCULATION   LEFT UP", FormTests.ClickThrough(menu, "btnLU"))
                Assert.Equal("ANGLE CALCULATION   RIGHT UP", FormTests.ClickThrough(menu, "btnRU"))
                Assert.Equal("ANGLE CALCULATION   LEFT DOWN", FormTests.ClickThrough(menu, "btnLD"))
                Assert.Equal("ANGLE CALCULATION   RIGHT DOWN", FormTests.ClickThrough(menu, "btnRD"))
                menu.chkEnglish.Checked = False
                Assert.Equal("角度計算　左上", FormTests.ClickThrough(menu, "btnLU"))
                Assert.True(menu.Visible)
            Finally
                English = False
            End Try
        End Using
    End Sub
End Class
