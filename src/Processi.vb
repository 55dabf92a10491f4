''' <summary>
''' Exposes a single public parameterless procedure whose empty body returns immediately without
''' effect.
''' </summary>
Module Processi
    Public Sub Thread1Proc()
       
    End Sub

End Module
