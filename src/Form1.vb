''' <summary>
''' Form that splits STARTING_POINTS among six Stats controls.
''' </summary>
Public Class Form1
    ' The number of points there are to split among all the stats!
    Const STARTING_POINTS As Integer = 50

    ' Keeps track of the total number of unspent points...
    ' when zero you shouldn't be allowed to increase
    ' anymore stats!
    Private intTotalPoints As Integer = STARTING_POINTS

    ''' <summary>
    ''' The designer label reads "Points: 0" until this runs.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set in the designer to 0...you should not change the label text in the designer
        ' (You'll run into designer behavior that's hard to control)
        lblPoints.Text = String.Format("Points: {0}", intTotalPoints)

        ' Starts at 0, so the first control sits at Top 0 and each next one one Height lower.
        ' Panel1 has AutoScroll for any overflow.
        Dim intLocation As Integer

        ' For each stat....
        For Each strStat In {"Strength", "Intelligence", "Wisdom", "Dexterity", "Constitution", "Charisma"}
            ' Create a control and give it the stat name.  It will set up all sub-controls
            ' using whatever you give it.
            Dim c As New Stats(strStat)

            ' The number of points available for this control to spend.... I set it to a constant
            ' so I didn't have magic numbers all over the place.
            c.TotalPoints = STARTING_POINTS

            ' Position it depending on its size
            c.Top = intLocation * c.Height
            ' To tell it to be positioned below the next, you add one to the next location counter
            intLocation += 1

            ' I handle the StatChanged EVENT called when the selected value changed
            AddHandler c.StatChanged, AddressOf StatChanged

            ' Add the control so it shows up on the window
            Panel1.Controls.Add(c)
        Next
    End Sub

    ''' <summary>
    ''' Recomputes from every Stats control rather than adjusting by a delta, so the remainder
    ''' cannot drift. For example, 10 + 15 used leaves 50 - 25 = 25, and every control then gets 25
    ''' as its TotalPoints.
    ''' </summary>
    Private Sub StatChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Recalculate the total intTotalPoints amount by adding up all the points used...

        ' Add up all the points
        Dim intPointsUsed As Integer
        ' Look at every control in the panel.  Check that the control I'm looking at is of the Stats type
        ' without it, the code automatically casts everything so that the c variable is the correct type.
        ' Without OfType(Of Stats)()...you get a variable of type Control which does't have PointsUsed property
        For Each c As Stats In Panel1.Controls.OfType(Of Stats)
            ' If it is a stat then add it's points to the total
            intPointsUsed += c.PointsUsed
        Next

        ' Set the remainder
        intTotalPoints = STARTING_POINTS - intPointsUsed

        ' Alter all stats to fit within the remainder
        For Each c As Stats In Panel1.Controls.OfType(Of Stats)
            ' Tell them how many points they have to spend AND don't allow anything to go above the amount of points 
            ' they have used vs. how many they have left...
            c.TotalPoints = intTotalPoints
        Next

        ' Change the display so the user stops spending when they get to 0!
        lblPoints.Text = String.Format("Points: {0}", intTotalPoints)
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' This code is just to show that you can POPULATE multiple controls
        ' by hooking to the same event AND you can LOOP through the controls with DESIGNER properties FILLED IN!
        Dim map As New Dictionary(Of String, Integer)
        ' "{0,-13}" left-aligns names in 13 characters, which is longer than "Constitution", so the
        ' values line up.
        Dim sb As New Text.StringBuilder

        ' Controls come back in the order they were added in Form1_Load.
        For Each c As Stats In Panel1.Controls.OfType(Of Stats)
            ' The indexer overwrites a duplicate StatName instead of throwing as Add would.
            map(c.StatName) = c.Value

            ' Grows the text field as needed however you need to address line widths...
            ' so don't add too many controls (could use a datagridview instead)
            sb.AppendLine(String.Format("{0,-13} = {1,3}", c.StatName, c.Value))
        Next

        MessageBox.Show(sb.ToString)
    End Sub
End Class
