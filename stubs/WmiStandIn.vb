'*******************************************************************************************************
' Stand-in for Windows' WMI (GetObject("winmgmts:...") and ExecQuery on Win32_PNPEntity), which this
' machine does not have. It lists the serial ports that the scanner stand-in in WelHwComDll.vb serves,
' named as Windows names them, so that frmComSetting's unchanged call reaches it first.
'*******************************************************************************************************
Module WmiStandIn

    ' スキャナのスタンドインがつながっているCOMポート番号
    Friend ReadOnly ScannerPortNos() As Integer = {1, 2, 3}

    Public Function GetObject(ByVal PathName As String) As Object
        Return New WmiService
    End Function

    Public Class WmiService
        ' Win32_PNPEntity のうち名前に "(COMn)" を含むもの
        Public Function ExecQuery(ByVal strQuery As String) As Object
            Dim wItems As New List(Of WmiItem)
            For Each wIntPortNo As Integer In ScannerPortNos
                wItems.Add(New WmiItem With {.Name = "Scanner stand-in (COM" & wIntPortNo & ")"})
            Next
            Return wItems
        End Function
    End Class

    Public Class WmiItem
        Public Property Name As String
    End Class

End Module
