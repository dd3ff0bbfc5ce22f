' Pairs one sweep point with its data value; both are set only by the constructor and read through
' properties.
Option Strict On
Option Explicit On
Option Infer Off

Namespace PerformSweepCustomPoints
    Public Class SweepResult
        Private m_Point As Double

        Private m_Data As Double

        ReadOnly Property Point() As Double
            Get
                Return m_Point
            End Get
        End Property

        ReadOnly Property Data() As Double
            Get
                Return m_Data
            End Get
        End Property

        ''' <summary>
        ''' No setters exist, so changing either value requires constructing a new instance.
        ''' </summary>
        Public Sub New(ByVal Point As Double, ByVal Data As Double)

            m_Point = Point
            m_Data = Data
        End Sub
    End Class
End Namespace
