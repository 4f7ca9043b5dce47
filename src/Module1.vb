Imports System.Management

Module Module1

    ' Trial mode: Form1_Load sets it when no matching vippai.dll is found.
    Public shiyong As Boolean

    ' The machine code: the processor id that jiqima reads.
    Public macode As String

    Public Sub jiqima()
        Dim searcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
        For Each mo As ManagementObject In searcher.Get()
            macode = mo("ProcessorId").ToString
        Next
    End Sub

End Module
