' Reads total and available physical memory, converts bytes to gigabytes of 1024³ bytes, and
' formats them into the shared MemoryText. In check mode it ends the program with a message when
' memory is short.
Imports Microsoft.VisualBasic.Devices

Module ModuleMemorySize

    Public Sub MemorySize(CallModule As String, MemoryCheckMode As Boolean)
        Dim TotalMemory As Decimal = My.Computer.Info.TotalPhysicalMemory
        ' For example, 8589934592 bytes divided by 1024 three times gives 8.0.
        Dim TotalV As Decimal =
            ((TotalMemory / 1024) / 1024) / 1024
        Dim AvailableMemory As Decimal = My.Computer.Info.AvailablePhysicalMemory
        Dim AvailableV As Decimal =
            ((AvailableMemory / 1024) / 1024) / 1024
        Dim UsedV As Decimal =
            (((TotalMemory - AvailableMemory) / 1024) / 1024) / 1024

        ' Three leading spaces and then the last 8 characters right-align the value: 8.0 becomes "
        ' 8.0 GB" and 15.9 becomes " 15.9 GB".
        Dim TotalValue As String = Right("   " &
            Format(TotalV, "##0.0 GB"), 8)
        Dim AvailableValue As String = Right("   " &
            Format(AvailableV, "##0.0 GB"), 8)
        Dim UsedValue As String = Right("   " &
            Format(UsedV, "##0.0 GB"), 8)

        MemoryText =
            "--------------------------" & vbCrLf &
            "  Memory" & vbCrLf &
            "--------------------------" & vbCrLf &
            "  Total     " & vbTab & TotalValue & vbCrLf &
            "  Avalable  " & vbTab & AvailableValue & vbCrLf &
            "  Used      " & vbTab & UsedValue & vbCrLf &
            "--------------------------"

        If MemoryCheckMode Then
            ' The total check runs first, and End stops the whole program once the box is closed,
            ' so at most one message shows.
            If TotalV < 3.6 Then
                DialogMessage = "合計物理メモリ がシステム要件を満たしていません。"
                DialogAnswer = MsgBox(DialogMessage, vbExclamation, DialogTitle)
                End
            End If
            If AvailableV < 1.0 Then
                DialogMessage = "利用可能メモリ が少なすぎます。" & vbCrLf & vbCrLf &
                    "    他のアプリを終了させてください。"
                DialogAnswer = MsgBox(DialogMessage, vbExclamation, DialogTitle)
                End
            End If
        End If
    End Sub
End Module
