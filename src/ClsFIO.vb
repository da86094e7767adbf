''' <summary>
''' Settings are kept as entered text, with only the unit flag as Boolean. They are saved with
''' BinaryFormatter to tandoku.dat / renzoku.dat, so the property names and order are stored data.
''' </summary>
<Serializable()> _
Public Class ClsFIO

    Public Property InputTani() As Boolean
    Public Property SpanMin() As String
    Public Property SpanMax() As String
    Public Property SpanStep() As String
    Public Property TempMin() As String
    Public Property TempMax() As String
    Public Property TempStep() As String
    Public Property KajyuuJyoukenWindVel() As String
    Public Property KajyuuJyoukenSleet() As String
    Public Property MaxTension() As String
    Public Property HighTemp() As String
    Public Property HighWindPre() As String
    Public Property LowTemp() As String
    Public Property LowWindPre() As String
    Public Property LowSleet() As String
    Public Property Cyusyaku() As String

End Class
