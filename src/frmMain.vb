Public Class frmMain
    'Object Name: frmMain
    'Written On: 07/06/2012
    'Purpose: manipulates arrays
    'Global Variables: winners() as String
    'Enumerations: None
    'Constants: None
    'Type Declarations: None
    'Logic: None

    Dim winners(3) As String

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Event Name: frmMain_Load
        'Written On: 7/6/2012
        'Purpose: populates the winners array
        'Local Variables: None
        'Procedures: None
        'Logic: None
        winners(0) = "Packers"
        winners(1) = "Packers"
        winners(2) = "Jets"
        winners(3) = "Chiefs"
    End Sub

    Private Sub btnWinner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWinner.Click
        'Event Name: btnWinner_Click
        'Written On: 7/6/2012
        'Purpose: displays the winner
        'Local Variables: num as integer
        'Procedures: None
        'Logic: None
        Dim num As Integer

        ' A blank or unparsable entry leaves num at 0, so the range check sends it to the apology.
        Integer.TryParse(mtbSBNumber.Text, num)

        ' These bounds must track the array's upper bound of 3.
        If num > 0 And num < 5 Then
            ' Games 1 to 4 map to indexes 0 to 3; game 3 reads winners(2).
            txtWinningTeam.Text = winners(num - 1)
        Else
            MessageBox.Show("Sorry, we only know who won Super Bowls 1 through 4...", "Sorry...")
        End If


    End Sub
End Class
