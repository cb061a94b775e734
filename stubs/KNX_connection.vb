' Stand-in for the KNX IP gateway library: no gateway device is on this machine. The bus it opens is
' the text file KNX_bus.txt in the working directory, one group address a line, "15/7/10=0C33", the
' value being the telegram's data bytes in hex. It holds no licence and always runs as a demo.
Namespace KNX_gateway
    Public Class KNX_connection
        Public Event KNX_event(ByVal adress As String, ByVal data As Object)

        Private busFile As String
        Private bus As Dictionary(Of String, String)
        Private watch As Threading.Timer
        Private echo As Boolean

        Public Function open(ByVal licence As String, ByVal family As String, ByVal version As String, ByVal writeValues As Boolean) As String
            busFile = Path.Combine(Environment.CurrentDirectory, "KNX_bus.txt")
            If Not File.Exists(busFile) Then
                Return "|x|no bus: " & busFile
            End If
            echo = writeValues
            bus = readBus()
            watch = New Threading.Timer(AddressOf busChanged, Nothing, 200, 200)
            Return "|demo|" & family & " " & version
        End Function

        Public Function getDemo() As Boolean
            Return True
        End Function

        Public Function read(ByVal adress As String) As Object
            SyncLock Me
                If bus Is Nothing OrElse Not bus.ContainsKey(adress) Then
                    Throw New TimeoutException("No answer from " & adress)
                End If
                Return toBytes(bus(adress))
            End SyncLock
        End Function

        Public Sub write(ByVal adress As String, ByVal value As Object, ByVal flag As Boolean)
            SyncLock Me
                If bus Is Nothing Then Return
                bus(adress) = CByte(value).ToString("X2")
                File.WriteAllLines(busFile, bus.Select(Function(kv) kv.Key & "=" & kv.Value))
                telegram(adress)
            End SyncLock
        End Sub

        Public Sub close()
            SyncLock Me
                If watch IsNot Nothing Then watch.Dispose()
                watch = Nothing
                bus = Nothing
            End SyncLock
        End Sub

        ''' <summary>
        ''' Runs on the timer's thread: a value that another program changed in the file is a
        ''' telegram from another device.
        ''' </summary>
        Private Sub busChanged(ByVal state As Object)
            Dim changed As New Dictionary(Of String, String)
            SyncLock Me
                If bus Is Nothing Then Return
                Try
                    For Each kv In readBus()
                        If Not bus.ContainsKey(kv.Key) OrElse bus(kv.Key) <> kv.Value Then changed(kv.Key) = kv.Value
                    Next
                Catch ex As IOException
                    Return
                End Try
                For Each kv In changed
                    bus(kv.Key) = kv.Value
                    telegram(kv.Key)
                Next
            End SyncLock
            For Each kv In changed
                RaiseEvent KNX_event(kv.Key, toBytes(kv.Value))
            Next
        End Sub

        Private Function readBus() As Dictionary(Of String, String)
            Dim lines As New Dictionary(Of String, String)
            For Each line In File.ReadAllLines(busFile)
                Dim pair() As String = line.Split("="c)
                If pair.Length = 2 Then lines(pair(0).Trim()) = pair(1).Trim().ToUpperInvariant()
            Next
            Return lines
        End Function

        Private Sub telegram(ByVal adress As String)
            If echo Then Console.WriteLine(adress & "=" & bus(adress))
        End Sub

        Private Shared Function toBytes(ByVal hex As String) As Byte()
            Dim data(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To data.Length - 1
                data(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Return data
        End Function
    End Class
End Namespace
