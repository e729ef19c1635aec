''' <summary>
''' A name and integer pair, where ToString gives a debug-style text instead of the bare name.
''' </summary>
Public Class CCBoxItem
    Private val As Integer
    Private m_name As String
    Public Property Value() As Integer
        Get
            Return val
        End Get
        Set(ByVal Value As Integer)
            val = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property
    ''' <summary>
    ''' This constructor leaves Name as Nothing and Value as 0 until they are set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal name As String, ByVal val As Integer)
        MyBase.New()
        m_name = name
        Me.val = val
    End Sub
    ''' <summary>
    ''' With name "Red" and value 3 this returns name: 'Red', value: 3, so a control that shows
    ''' items by their ToString displays all of that text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("name: '{0}', value: {1}", m_name, val)
    End Function
End Class
