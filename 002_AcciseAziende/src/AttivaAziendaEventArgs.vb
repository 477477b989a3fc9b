''' <summary>
''' Event data of fAzienda.AttivaAzienda: the code of the company chosen in the list.
''' </summary>
Public Class AttivaAziendaEventArgs
  Inherits EventArgs

  Private mAziendaDaAttivare As String

  Public ReadOnly Property AziendaDaAttivare() As String
    Get
      Return mAziendaDaAttivare
    End Get
  End Property

  Public Sub New(ByVal vAziendaDaAttivare As String)
    Me.mAziendaDaAttivare = vAziendaDaAttivare
  End Sub
End Class
