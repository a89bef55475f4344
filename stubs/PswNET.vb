' Stand-in for PswNET, the licence module that is not to be had. It always answers unlicensed:
' DemoBoolean is False and nothing can set it, so the program runs its demo paths.
Namespace PswNET
    Public Module ihaleModülPssw
        Public ReadOnly Property DemoBoolean As Boolean
            Get
                Return False
            End Get
        End Property
    End Module
End Namespace
