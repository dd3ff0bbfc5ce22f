' Pairs a frequency with a result value. Both are set once in the constructor and can only be read
' afterwards, through properties.
Namespace GraphAnalysis
Public Class HarmonicResult
  Private m_Frequency As Double
  Private m_Result As Double

  Public ReadOnly Property Frequency() As Double
    Get
      Return m_Frequency
    End Get
  End Property

  Public ReadOnly Property Result() As Double
    Get
      Return m_Result
    End Get
  End Property

  ''' <summary>
  ''' Stores both arguments without checks, so NaN, negative or zero values are kept as given.
  ''' </summary>
  Public Sub New(ByVal Frequency As Double, ByVal Result As Double)
    m_Frequency = Frequency
    m_Result = Result
  End Sub
End Class
End Namespace
