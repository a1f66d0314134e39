''' <summary>
''' Drives Form1 through its buttons to check point buying: a pool of 50 points, six stat rows
''' stacked in Panel1, raises and lowers priced by a tiered table, and a summary shown on Done. Each
''' test opens its own form through Open, then reaches rows by position through Rows, whose order
''' the first test ties to Names. Press counts clicks the form refuses as well.
''' </summary>
Public Class Form1Tests
    Private ReadOnly Names As String() = {"Strength", "Intelligence", "Wisdom", "Dexterity", "Constitution", "Charisma"}

    ' Opens Form1 as the program does; its Load adds the Stats rows.
    Private Shared Function Open() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    Private Shared Function Rows(ByVal f As Form1) As List(Of Stats)
        Return f.Panel1.Controls.OfType(Of Stats).ToList
    End Function

    Private Shared Sub Press(ByVal button As Button, ByVal times As Integer)
        For i = 1 To times
            button.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub StartShowsFiftyPointsAndSixRowsStacked()
        Using f = Open()
            Assert.Equal("Points: 50", f.lblPoints.Text)
            Dim r = Rows(f)
            Assert.Equal(Names, r.Select(Function(s) s.StatName))
            For i = 0 To r.Count - 1
                Assert.Equal(0, r(i).Value)
                ' Rows sit one under another with no gap, so row i's Top is i times its Height.
                Assert.Equal(i * r(i).Height, r(i).Top)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RaiseBuysStepsAndRefusesPastFifteenOrPastTheRemainder()
        Using f = Open()
            Dim r = Rows(f)
            ' The sixteenth click is refused at the cap of 15, and holding 15 costs 16, so 50
            ' falls to 34.
            Press(r(0).btnAdd, 16)
            Assert.Equal(15, r(0).Value)
            Assert.Equal("Points: 34", f.lblPoints.Text)

            Press(r(1).btnAdd, 15)
            Press(r(2).btnAdd, 11)
            Press(r(3).btnAdd, 11)
            Press(r(4).btnAdd, 1)
            ' 16 + 16 + 8 + 8 + 1 = 49 spent, leaving 1.
            Assert.Equal("Points: 1", f.lblPoints.Text)

            ' 11 to 12 costs 2, more than the 1 point left that Wisdom was handed.
            r(2).btnAdd.PerformClick()
            Assert.Equal(11, r(2).Value)
            Assert.Equal("Points: 1", f.lblPoints.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LowerRefundsTheStepAndRefusesBelowZero()
        Using f = Open()
            Dim r = Rows(f)
            Press(r(0).btnAdd, 11)
            Assert.Equal("Points: 42", f.lblPoints.Text)
            r(0).btnSub.PerformClick()
            Assert.Equal(10, r(0).Value)
            Assert.Equal("Points: 44", f.lblPoints.Text)

            r(1).btnSub.PerformClick()
            Assert.Equal(0, r(1).Value)
            Assert.Equal("Points: 44", f.lblPoints.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoneListsEveryStatInOrder()
        Using f = Open(), t As New Timer With {.Interval = 100}
            Press(Rows(f)(1).btnAdd, 12)
            Dim shown As String = Nothing
            ' PerformClick blocks while the modal box is up; the timer still ticks in its message
            ' loop, reads each form other than f and closes it so the click returns.
            AddHandler t.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot f).ToList
                        ' Mono's message box keeps its text in this field and paints it.
                        shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            t.Start()
            f.btnDone.PerformClick()
            t.Stop()

            ' Names are left-padded to 13 and values right-padded to 3, as in "Intelligence  =
            ' 12".
            Assert.Equal(String.Join("", Names.Select(Function(n) String.Format("{0,-13} = {1,3}", n, If(n = "Intelligence", 12, 0)) & Environment.NewLine)), shown)
        End Using
    End Sub

    <Fact>
    Public Sub PointsUsedFollowsTheTieredCost()
        ' Entry v is the total spent to hold v, so a step costs the difference, e.g. 11 to 12
        ' costs 10 - 8 = 2.
        Dim expected = {0, 1, 1, 1, 1, 1, 2, 3, 4, 5, 6, 8, 10, 12, 14, 16}
        Dim s As New Stats("Strength")
        For v = 0 To 15
            s.Value = v
            Assert.Equal(expected(v), s.PointsUsed)
        Next
    End Sub
End Class
