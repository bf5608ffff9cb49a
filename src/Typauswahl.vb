''' <summary>
''' Kleiner Eingabedialog (Developer-Menü): Ok und Abbrechen setzen das DialogResult über die
''' Buttons, der Text steht danach in Textspeicher.
''' </summary>
Public Class Typauswahl

End Class
