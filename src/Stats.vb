''' <summary>
''' A stat control that shows its name and value in labels and tracks how many points that value
''' costs. The add and subtract buttons move the value one step at a time, keeping it between 0 and
''' 15, and raise StatChanged after each change. Adding is refused when the extra cost of the next
''' step exceeds the budget set through TotalPoints.
''' </summary>
Public Class Stats
    Private strStatName As String
    Private intValue As Integer
    Private intTotalPoints As Integer
    Private intPointsUsed As Integer
    Public Event StatChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New(ByVal statName As String)
        InitializeComponent()
        Me.StatName = statName
        ' Going through the property rather than the field also fills the label and sets
        ' PointsUsed to 0.
        Me.Value = 0
    End Sub

    Public Property StatName() As String
        Get
            Return strStatName
        End Get
        Set(ByVal Value As String)
            strStatName = Value
            lblStatName.Text = strStatName
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return intValue
        End Get
        Set(ByVal Value As Integer)
            intValue = Value
            lblValue.Text = intValue.ToString
            ' PointsUsed is the total cost of the whole value, not of one step, so it is
            ' recomputed on every assignment.
            intPointsUsed = CalculatePointsUsed(intValue)
        End Set
    End Property

    Public ReadOnly Property PointsUsed() As Integer
        Get
            Return intPointsUsed
        End Get
    End Property

    Public WriteOnly Property TotalPoints() As Integer
        Set(ByVal Value As Integer)
            intTotalPoints = Value
        End Set
    End Property

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If intValue + 1 > 15 Then
            Exit Sub
        End If

        ' The cost of one step is the difference between two total costs; for example, 10 to 11
        ' costs 8 - 6 = 2.
        Dim intUntilNextValue As Integer = CalculatePointsUsed(intValue + 1) - CalculatePointsUsed(intValue)
        ' This only compares the budget with the step cost, and the class never subtracts from
        ' intTotalPoints itself.
        If intTotalPoints - intUntilNextValue < 0 Then
            Exit Sub
        End If

        Me.Value = Me.Value + 1
        RaiseEvent StatChanged(Me, New EventArgs)
    End Sub

    Private Sub btnSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSub.Click
        If intValue - 1 < 0 Then
            Exit Sub
        End If

        Me.Value = Me.Value - 1
        RaiseEvent StatChanged(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Any value from 1 to 5 costs 1 in total, each step from 6 to 10 adds 1, and each step from 11
    ''' to 15 adds 2, so 15 totals 16.
    ''' </summary>
    Private Function CalculatePointsUsed(ByVal statValue As Integer) As Integer
        Select Case statValue
            Case 0
                Return 0
            Case 1 To 5
                Return 1
            Case 6 To 10
                Return statValue - 4
            Case 11 To 15
                Return (2 * statValue) - 14
        End Select
        Return 999
    End Function
End Class
