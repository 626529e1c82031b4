''' <summary>
''' Memorandum has an empty body, so calling it does nothing.
''' </summary>
Module 更新履歴
' 重要なバグフィックスは　忘れないうちにここに記載する

    Public Sub Memorandum()
    End Sub

End Module
