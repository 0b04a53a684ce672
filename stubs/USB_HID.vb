' Stand-in for the USB HID device: WriteReport passes the report to the controller stand-in over
' the pty end named by the environment variable CALTEDEX_USB_LINK, and a background thread
' collects the reply for ReadReport. Without the variable nothing is sent (WriteReport gives 0).
Module USB_HID
    Dim LinkOut As System.IO.FileStream
    Dim LinkIn As System.IO.FileStream
    Dim RxBuf As New System.Collections.Generic.List(Of Byte)

    Function WriteReport(ByVal Report() As Byte) As Integer
        Dim Path As String = System.Environment.GetEnvironmentVariable("CALTEDEX_USB_LINK")
        If String.IsNullOrEmpty(Path) Then Return 0
        If LinkOut Is Nothing Then
            LinkOut = New System.IO.FileStream(Path, System.IO.FileMode.Open, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite, 1)
            LinkIn = New System.IO.FileStream(Path, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite, 1)
            Dim Reader As New System.Threading.Thread(AddressOf ReadLink)
            Reader.IsBackground = True
            Reader.Start()
        End If
        ' What is left of an earlier reply is dropped, as the serial path discards its input.
        SyncLock RxBuf
            RxBuf.Clear()
        End SyncLock
        LinkOut.Write(Report, 0, Report.Length)
        LinkOut.Flush()
        Return Report.Length
    End Function

    ' True once Report.Length bytes have come; they are then copied into Report.
    Function ReadReport(ByVal Report() As Byte) As Boolean
        SyncLock RxBuf
            If RxBuf.Count < Report.Length Then Return False
            RxBuf.CopyTo(0, Report, 0, Report.Length)
            RxBuf.RemoveRange(0, Report.Length)
        End SyncLock
        Return True
    End Function

    Private Sub ReadLink()
        Dim Chunk(255) As Byte
        Try
            Do
                Dim n As Integer = LinkIn.Read(Chunk, 0, Chunk.Length)
                SyncLock RxBuf
                    For i As Integer = 0 To n - 1
                        RxBuf.Add(Chunk(i))
                    Next
                End SyncLock
            Loop
        Catch ex As System.IO.IOException
            ' The link went away (socat ended): the next report opens it again.
            LinkOut = Nothing
        End Try
    End Sub
End Module
