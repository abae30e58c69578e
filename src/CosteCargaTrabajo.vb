''' <summary>
''' Holds one record of a code, a name and eight Double values, each exposed as a read/write
''' property that stores and returns its backing field unchanged. No member validates, converts or
''' computes, and none depends on another, so properties may be set in any order.
''' </summary>
Public Class CosteCargaTrabajo
    ''' <summary>
    ''' Until assigned, Codigo and Nombre read as Nothing rather than an empty string.
    ''' </summary>
    Private _codigo As String
    Private _Nombre As String
    ''' <summary>
    ''' Every Double field starts at 0, so an unset value cannot be told apart from an explicit
    ''' zero.
    ''' </summary>
    Private _formulaA As Double
    Private _formulaB As Double
    Private _formulaC As Double
    Private _limite As Double
    Private _ValorMaximo As Double
    Private _superficie As Double
    Private _indice As Double
    Private _hpUsos As Double

    Public Property Codigo As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property

    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property

    Public Property FormulaA As Double
        Get
            Return _formulaA
        End Get
        Set(ByVal value As Double)
            _formulaA = value
        End Set
    End Property

    Public Property FormulaB As Double
        Get
            Return _formulaB
        End Get
        Set(ByVal value As Double)
            _formulaB = value
        End Set
    End Property

    Public Property FormulaC As Double
        Get
            Return _formulaC
        End Get
        Set(ByVal value As Double)
            _formulaC = value
        End Set
    End Property

    ''' <summary>
    ''' Limite and ValorMaximo are kept as given; nothing here clamps other values against them.
    ''' </summary>
    Public Property Limite As Double
        Get
            Return _limite
        End Get
        Set(ByVal value As Double)
            _limite = value
        End Set
    End Property

    Public Property ValorMaximo As Double
        Get
            Return _ValorMaximo
        End Get
        Set(ByVal value As Double)
            _ValorMaximo = value
        End Set
    End Property

    Public Property Superficie As Double
        Get
            Return _superficie
        End Get
        Set(ByVal value As Double)
            _superficie = value
        End Set
    End Property

    Public Property Indice As Double
        Get
            Return _indice
        End Get
        Set(ByVal value As Double)
            _indice = value
        End Set
    End Property

    Public Property HPUsos As Double
        Get
            Return _hpUsos
        End Get
        Set(ByVal value As Double)
            _hpUsos = value
        End Set
    End Property

End Class
