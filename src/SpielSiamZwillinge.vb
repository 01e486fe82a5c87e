''' <summary>
''' Runs a three-dice elimination game for Spieler human players followed by Gegner computer
''' players, numbered from 1. NächsterSpieler picks the next active player; humans roll via Button2,
''' computer players roll at once. Würfeln starts Timer1, whose ticks animate the dice and then call
''' WurfAuswertung. WurfAuswertung adds the throw to the shared Summe, eliminates whoever reaches
''' 88, and either names the last active player as winner and closes the form or hands over to
''' NächsterSpieler. Closing is refused until Gewinner is set.
''' </summary>
Public Class SpielSiamZwillinge
  ''' <summary>
  ''' The current player's number, from 1 to Spieler + Gegner; it is 0 only before the first turn.
  ''' </summary>
  Dim Reihe As Integer
  Public Spielzeit As Integer
  Public Gewinner As Integer
  Public Spieler As Integer
  Public Gegner As Integer
  Public Spielername(15) As String

  Dim xNeigung1 As Integer
  Dim xNeigung2 As Integer
  Dim xNeigung3 As Integer
  Dim xSchritt As Integer
  Dim Wurf1 As Integer
  Dim Wurf2 As Integer
  Dim Wurf3 As Integer
  Dim Summe As Integer

  Dim Ausgeschieden(15) As Boolean

  ''' <summary>
  ''' Advances cyclically and skips eliminated players. For example, with three players and player 1
  ''' eliminated, Reihe goes 3 → 1 → 2.
  ''' </summary>
  Sub NächsterSpieler()

    Do
      Reihe = Reihe + 1
      If Reihe > Spieler + Gegner Then
        Reihe = 1
      End If
    Loop While Ausgeschieden(Reihe)

    SpielerDatenAnzeigen()
    If Reihe <= Spieler Then                         ' Grundurteil des Sachbearbeiters: "Ist ein Mensch [wahr oder falsch?]"
      Button2.Enabled = True
      Timer2.Enabled = False
    Else
      Button2.Enabled = False
      Timer2.Enabled = True
      Würfeln()
    End If

  End Sub


  Sub SpielerDatenAnzeigen()
    Label1.Text = Spielername(Reihe)
    Label2.Text = "Summe: " & Summe
  End Sub

  Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
    Spielzeit = Spielzeit + 1
  End Sub

  Sub Würfeln()
    Button2.Enabled = False
    Timer2.Enabled = True

    PictureBox1.Visible = True
    PictureBox2.Visible = True
    PictureBox3.Visible = True
    PictureBox1.Left = 96
    PictureBox1.Top = 262
    PictureBox2.Left = 134
    PictureBox2.Top = 262
    PictureBox3.Left = 172
    PictureBox3.Top = 262

    ' These ranges make every die land between Left 0 and 268. For example, die 1 goes from 96 −
    ' 96 = 0 to 96 + 172 = 268.
    xNeigung1 = Allgemein.Zufallszahl(-96, 172)
    xNeigung2 = Allgemein.Zufallszahl(-134, 134)
    xNeigung3 = Allgemein.Zufallszahl(-172, 96)
    xSchritt = 0
    Timer1.Enabled = True
  End Sub

  Private Sub BildSetzen(Box As PictureBox, Augen As Integer)
    Allgemein.BildSetzen(Box, My.Application.Info.DirectoryPath & "\Material\Würfel" & Augen & ".jpg")
  End Sub

  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    xSchritt = xSchritt + 1
    Select Case xSchritt
      ' Steps 1–26 move the dice and show a new random face each time, so the faces from step 26
      ' are the result. Steps 27–36 are an idle pause.
      Case 1 To 26
        Wurf1 = Allgemein.Zufallszahl(1, 6)
        BildSetzen(PictureBox1, Wurf1)
        ' After 26 steps the dice Tops are 2, 54 and 106.
        PictureBox1.Top = PictureBox1.Top - 10
        PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
        Wurf2 = Allgemein.Zufallszahl(1, 6)
        BildSetzen(PictureBox2, Wurf2)
        PictureBox2.Top = PictureBox2.Top - 8
        PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
        Wurf3 = Allgemein.Zufallszahl(1, 6)
        BildSetzen(PictureBox3, Wurf3)
        PictureBox3.Top = PictureBox3.Top - 6
        PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
      Case 37
        Timer1.Enabled = False
        WurfAuswertung()
    End Select
  End Sub

  Sub WurfAuswertung()
    ' Summe is a single total shared across all turns and all players. It is reset to 0 only after
    ' an elimination.
    Summe = Summe + Wurf1 + Wurf2 + Wurf3
    If Summe >= 88 Then
      SpielerDatenAnzeigen()                  ' nötig, sonst ist die Summe nicht zu sehen
      MsgBox(Spielername(Reihe) & " hat die Zahl 88 erreicht oder überschritten und muss daher ausscheiden.")
      Ausgeschieden(Reihe) = True
      Summe = 0
    End If

    Dim Anzahl As Integer = 0                 ' hier wird schon die gesamte Mehrspielerversion vorausgeahnt
    Dim LetztAktive As Integer
    ' LetztAktive ends as the highest-numbered active player, which is the winner once Anzahl = 1.
    For x As Integer = 1 To Spieler + Gegner
      If Ausgeschieden(x) = False Then
        Anzahl = Anzahl + 1
        LetztAktive = x
      End If
    Next
    If Anzahl = 1 Then
      Gewinner = LetztAktive
      MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
      ' This close succeeds because Gewinner is now nonzero.
      Me.Close()
    Else
      NächsterSpieler()
    End If
  End Sub

  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    Würfeln()
  End Sub

  Private Sub SpielSiamZwillinge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    For x As Integer = 1 To 15
      Ausgeschieden(x) = False
    Next
    Reihe = 0
    Spielzeit = 0
    Gewinner = 0
    Summe = 0
    NächsterSpieler()
  End Sub

  Private Sub SpielSiamZwillinge_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    ' Gewinner stays 0 until WurfAuswertung finds a winner.
    If Gewinner = 0 Then
      MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
      e.Cancel = True
    End If
  End Sub
End Class
