' Shares one random generator and returns random whole numbers from an inclusive range.
Partial Public Class Allgemein

    Public Shared Zufallsgenerator As New Random(DateTime.Now.Millisecond)

    Public Shared Function Zufallszahl(VonZahl As Long, BisZahl As Long) As Long

        ' Next excludes its upper bound, so adding 1 lets BisZahl occur: (1, 6) yields 1 to 6.
        Return Zufallsgenerator.Next(VonZahl, BisZahl + 1)

    End Function

End Class
