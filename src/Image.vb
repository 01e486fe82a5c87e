''' <summary>
''' Die Spiele laden ihre Bilder mit Image.FromFile und Pfaden mit "\". Unter Mono gibt
''' System.Drawing.Image.FromFile den Pfad ungemappt an GDI+ weiter und scheitert; über
''' System.IO gelesen (MONO_IOMAP=all) lädt dieselbe Datei. Bitmap.FromFile (SpielKniffel, Spiel5Finger)
''' geht denselben Weg.
''' </summary>
Public Class Image
    Public Shared Function FromFile(Dateiname As String) As System.Drawing.Image
        Return System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Dateiname)))
    End Function
End Class

Public Class Bitmap
    Inherits Image
End Class
