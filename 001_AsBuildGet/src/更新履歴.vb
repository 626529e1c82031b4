''' <summary>
''' Holds one Sub, Memorandum, whose empty body does nothing when called.
''' </summary>
Module 更新履歴

    Public Sub Memorandum()
    End Sub

End Module
