''' <summary>
''' Draws whole numbers for the random quote method.
''' </summary>
Public Class RandomGenerator
    Private Shared mobjRandom As New Random
    Public randomValue As Integer

    ''' <summary>
    ''' Sets randomValue to a number from intMin to intMax - 1.
    ''' </summary>
    Public Sub GenerateValue(ByVal intMin As Integer, ByVal intMax As Integer)
        randomValue = mobjRandom.Next(intMin, intMax)
    End Sub
End Class
