' Stand-in for the maker's section library SIM_VSCASL20 (see clsGenVerSez.vb): a T section with
' the flange (Base × SpessoreT) on top and the web BaseInf below.
Public Class clsSezT
    Inherits clsSezRett

    Public ReadOnly Property BaseInf As Single
        Get
            Return mBaseInf
        End Get
    End Property

    Public ReadOnly Property SpessoreT As Single
        Get
            Return mSpessoreT
        End Get
    End Property

    Public Function CalcolaNMDominioSezT(asse As String, ByRef Ok As Boolean, ByRef ErrTxt As String) As Long
        Return CalcolaNMDominioSezRett(asse, Ok, ErrTxt)
    End Function
End Class
