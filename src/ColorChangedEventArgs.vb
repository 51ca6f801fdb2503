''' <summary>
''' Carries an RGB value and an HSV value as event data; the constructor sets both once, and
''' read-only properties expose them.
''' </summary>
Public Class ColorChangedEventArgs
  Inherits EventArgs

  Private mRGB As ColorHandler.RGB
  Private mHSV As ColorHandler.HSV

  ''' <summary>
  ''' Both values are stored as given, with no check that they describe the same color.
  ''' </summary>
  Public Sub New(ByVal RGB As ColorHandler.RGB, ByVal HSV As ColorHandler.HSV)
    mRGB = RGB
    mHSV = HSV
  End Sub

  Public ReadOnly Property RGB() As ColorHandler.RGB
    Get
      Return mRGB
    End Get
  End Property

  Public ReadOnly Property HSV() As ColorHandler.HSV
    Get
      Return mHSV
    End Get
  End Property

End Class
