<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time, as the attribute above sets, since they change the shared English flag
''' and ClickThrough closes any other visible form.
''' </summary>
Public Class FormTests
    ' Clicks a button of a shown form. A modal window that the click opens is closed by a timer,
    ' a form opened from the menu through its Cancel; its title comes back, or Nothing.
    Friend Shared Function ClickThrough(ByVal owner As Form, ByVal button As String) As String
        Dim title As String = Nothing
        ' A Windows Forms timer ticks through the UI message loop, which keeps running while the
        ' clicked button's modal window is open, so a tick can close it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each other As Form In Application.OpenForms
                    If other IsNot owner AndAlso other.Visible Then
                        ' Only the first window found goes through its Cancel button, so the
                        ' form's own Cancel handler is what ends ShowDialog.
                        If title Is Nothing AndAlso other.Controls.ContainsKey("btnCancel") Then
                            CType(other.Controls("btnCancel"), Button).PerformClick()
                        Else
                            other.Close()
                        End If
                        ' A second window found on a later tick gets a prefix, so the returned
                        ' title no longer equals the expected one and the assertion fails.
                        title = If(title Is Nothing, other.Text, "not closed by its Cancel: " & title)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        ' PerformClick returns only after the opened window is closed; if the click opens none, no
        ' tick runs and title stays Nothing.
        CType(owner.Controls(button), Button).PerformClick()
        ' Disposing stops the timer before it can close windows of a later call.
        timer.Dispose()
        Return title
    End Function

    Private Shared Function Shown(ByVal name As String) As Form
        ' The form type is looked up by name in the AngleTool assembly and shown non-modally, so
        ' the test can fill and read its controls.
        Dim frm As Form = Activator.CreateInstance(Type.GetType("AngleTool." & name & ", AngleTool"))
        frm.Show()
        Return frm
    End Function

    ' angle, length, width, height typed, then the four fields expected after 計算.
    Private Shared ReadOnly Pairs As String()() = {
        New String() {"30", "10", "", "", "30", "10", "5.0000", "8.6603"},
        New String() {"30", "", "5", "", "30", "10.0000", "5", "8.6603"},
        New String() {"60", "", "", "5", "60", "10.0000", "8.6603", "5"},
        New String() {"", "5", "3", "", "36.8699", "5", "3", "4.0000"},
        New String() {"", "5", "", "4", "36.8699", "5", "3.0000", "4"},
        New String() {"", "", "3", "4", "36.8699", "5.0000", "3", "4"}}
    Private Shared ReadOnly Fields As String() = {"txtAngle", "txtLength", "txtWidth", "txtHeight"}
    Public Shared ReadOnly Directions As New TheoryData(Of String) From {"FormAngleLU", "FormAngleLD", "FormAngleRU", "FormAngleRD"}

    Private Shared Sub Fill(ByVal frm As Form, ByVal values As String())
        For k = 0 To 3
            ' All four fields are overwritten, blanks included, so a row never inherits values
            ' from the one before.
            frm.Controls(Fields(k)).Text = values(k)
        Next
    End Sub

    <Theory>
    <InlineData("FormAngleLU", -1, 1)>
    <InlineData("FormAngleLD", -1, -1)>
    <InlineData("FormAngleRU", 1, 1)>
    <InlineData("FormAngleRD", 1, -1)>
    Public Sub CalculatesEachPairFromTheDatum(ByVal name As String, ByVal signX As Integer, ByVal signY As Integer)
        Using frm = Shown(name)
            ' Row one: angle 30 and length 10 give width 10·sin 30° = 5.0000 and height 10·cos 30°
            ' = 8.6603. Row four: length 5 and width 3 give angle 36.8699 and height 4.0000.
            For Each pair In Pairs
                Fill(frm, pair)
                frm.Controls("txtBX").Text = "100"
                frm.Controls("txtBY").Text = "50"
                ' Nothing means the calculation opened no error window.
                Assert.Null(ClickThrough(frm, "btnCalc"))
                For k = 0 To 3
                    ' Typed fields keep their text as entered, while derived ones get four
                    ' decimals.
                    Assert.Equal(pair(k + 4), frm.Controls(Fields(k)).Text)
                Next
                ' The signs place the point from the datum; for LU with row one, X = 100 − 5 =
                ' 95.0000 and Y = 50 + 8.6603 = 58.6603.
                Assert.Equal(Format(100 + signX * CDbl(pair(6)), "0.0000"), frm.Controls("txtX").Text)
                Assert.Equal(Format(50 + signY * CDbl(pair(7)), "0.0000"), frm.Controls("txtY").Text)
            Next
        End Using
    End Sub

    <Theory, MemberData(NameOf(Directions))>
    Public Sub ClearEmptiesInputsAndResetsDatumAndResults(ByVal name As String)
        Using frm = Shown(name)
            Fill(frm, Pairs(0))
            frm.Controls("txtBX").Text = "100"
            frm.Controls("txtBY").Text = "50"
            ' Calculating first means Clear must reset the results too, not just the inputs.
            ClickThrough(frm, "btnCalc")
            ClickThrough(frm, "btnClear")
            For Each field In Fields
                Assert.Equal("", frm.Controls(field).Text)
            Next
            Assert.Equal("0", frm.Controls("txtBX").Text)
            Assert.Equal("0", frm.Controls("txtBY").Text)
            Assert.Equal("計算結果", frm.Controls("txtX").Text)
            Assert.Equal("計算結果", frm.Controls("txtY").Text)
        End Using
    End Sub

    <Theory, MemberData(NameOf(Directions))>
    Public Sub RefusesBadInputWithAMessageAndComputesNothing(ByVal name As String)
        ' angle, length, width, height, datum X
        Dim refused As String()() = {
            New String() {"30", "10", "", "", ""},
            New String() {"0", "10", "", "", "0"},
            New String() {"30", "-1", "", "", "0"},
            New String() {"30", "", "0", "", "0"},
            New String() {"30", "", "", "-5", "0"},
            New String() {"30", "", "", "", "0"},
            New String() {"30", "10", "5", "", "0"},
            New String() {"abc", "10", "", "", "0"},
            New String() {"90", "", "", "5", "0"}}
        Using frm = Shown(name)
            ' Rows in order: blank datum X, zero angle, negative length, zero width, negative
            ' height, angle alone, three inputs, text angle, angle 90 with a height.
            For Each values In refused
                Fill(frm, values)
                frm.Controls("txtBX").Text = values(4)
                ' Each row must bring up the Japanese error and leave the inputs as typed and X
                ' unset.
                Assert.Equal("エラー！", ClickThrough(frm, "btnCalc"))
                For k = 0 To 3
                    Assert.Equal(values(k), frm.Controls(Fields(k)).Text)
                Next
                Assert.Equal("計算結果", frm.Controls("txtX").Text)
            Next
        End Using
    End Sub

    <Theory>
    <InlineData("FormAngleLU", "ANGLE CALCULATION   LEFT UP")>
    <InlineData("FormAngleLD", "ANGLE CALCULATION   LEFT DOWN")>
    <InlineData("FormAngleRU", "ANGLE CALCULATION   RIGHT UP")>
    <InlineData("FormAngleRD", "ANGLE CALCULATION   RIGHT DOWN")>
    Public Sub EnglishTextsOnLoadClearAndMessages(ByVal name As String, ByVal title As String)
        ' The flag is set before the form is created so it holds when the form loads; Finally
        ' restores Japanese for the other tests.
        English = True
        Try
            Using frm = Shown(name)
                Assert.Equal(title, frm.Text)
                Assert.Equal("CALCULATE", frm.Controls("btnCalc").Text)
                Assert.Equal("CLEAR", frm.Controls("btnClear").Text)
                Assert.Equal("CANCEL", frm.Controls("btnCancel").Text)
                Assert.Equal("Result", frm.Controls("txtX").Text)
                ' With every input empty, the calculation is refused under the English error
                ' title.
                Assert.Equal("Error!", ClickThrough(frm, "btnCalc"))
                Fill(frm, Pairs(0))
                ClickThrough(frm, "btnCalc")
                ClickThrough(frm, "btnClear")
                Assert.Equal("Result", frm.Controls("txtY").Text)
            End Using
        Finally
            English = False
        End Try
    End Sub
End Class
