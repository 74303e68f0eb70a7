Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Bn.Classes

    ''' <summary>
    ''' Downloads every file of Files into LocalDirectory, one after the other, on a background
    ''' thread. Its events are raised on the thread that called Start (the window's), since their
    ''' handlers set controls.
    ''' </summary>
    Public Class FileDownloader

        Public Class FileInfo
            Public Path As String
            Public Name As String

            Public Sub New(ByVal path As String)
                Me.Path = path
                Me.Name = path.Substring(path.LastIndexOf("/"c) + 1)
            End Sub
        End Class

        ''' <summary>
        ''' The worker raises these events through Raise, so their handlers run on the context
        ''' captured by Start. Stop raises CancelRequested directly on its caller's thread.
        ''' CalculatingFileSize passes the one-based number of the file being sized.
        ''' </summary>
        Public Event CalculationFileSizesStarted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event CalculatingFileSize(ByVal sender As Object, ByVal fileNumber As Integer)
        Public Event FileDownloadAttempting(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FileDownloadStarted(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ProgressChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Completed(ByVal sender As Object, ByVal e As EventArgs)
        Public Event CancelRequested(ByVal sender As Object, ByVal e As EventArgs)
        Public Event DeletingFilesAfterCancel(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Canceled(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>
        ''' The worker thread reads these fields during the whole run.
        ''' </summary>
        Public Files As New List(Of FileInfo)
        Public LocalDirectory As String
        Public SupportsProgress As Boolean
        Public DeleteCompletedFilesAfterCancel As Boolean

        ''' <summary>
        ''' The worker writes these and handlers read them. CurrentFileSize is the response's
        ''' ContentLength, which may be -1 when unknown; CurrentFilePercentage then returns 0.
        ''' </summary>
        Public CurrentFile As FileInfo
        Public CurrentFileProgress As Long
        Public CurrentFileSize As Long
        Public DownloadSpeed As Long
        Public TotalProgress As Long
        Public TotalSize As Long

        ''' <summary>
        ''' Start captures context. The calling thread writes paused and canceling, and the worker
        ''' polls them between steps.
        ''' </summary>
        Private context As SynchronizationContext
        Private worker As Thread
        Private paused As Boolean
        Private canceling As Boolean

        Public Sub New(ByVal supportsProgress As Boolean)
            Me.SupportsProgress = supportsProgress
        End Sub

        ''' <summary>The total percentage, rounded to the given number of decimals.</summary>
        Default Public ReadOnly Property TotalPercentage(ByVal decimals As Integer) As Double
            Get
                ' TotalSize stays 0 when SupportsProgress is False, so the percentage is 0.
                ' Math.Min caps the result at 100 when more bytes arrive than the HEAD sizes
                ' announced. For example, 750 of 1000 with 1 decimal gives 75.
                If TotalSize <= 0 Then Return 0
                Return Math.Round(Math.Min(TotalProgress, TotalSize) / TotalSize * 100, decimals)
            End Get
        End Property

        Public Function CurrentFilePercentage() As Double
            If CurrentFileSize <= 0 Then Return 0
            Return Math.Round(Math.Min(CurrentFileProgress, CurrentFileSize) / CurrentFileSize * 100, 2)
        End Function

        ''' <summary>A size in bytes as B, KiB, MiB, GiB or TiB (steps of 1024).</summary>
        Public Shared Function FormatSizeBinary(ByVal size As Long, ByVal decimals As Integer) As String
            Dim units() As String = {"B", "KiB", "MiB", "GiB", "TiB"}
            Dim value As Double = size
            Dim unit As Integer = 0
            ' For example, 1536000 becomes 1500 KiB, then 1.46484375 MiB, shown as "1.46 MiB" with
            ' 2 decimals. The loop stops at TiB, and Math.Abs lets negative sizes scale too.
            While Math.Abs(value) >= 1024 AndAlso unit < units.Length - 1
                value /= 1024
                unit += 1
            End While
            Return Math.Round(value, decimals).ToString() & " " & units(unit)
        End Function

        Public Sub Start()
            ' A Start while a run is alive is ignored. Otherwise the flags are reset, so the same
            ' instance can run again.
            If worker IsNot Nothing AndAlso worker.IsAlive Then Return
            ' Without a current context, a plain SynchronizationContext is used, whose Send runs
            ' handlers on the worker thread itself.
            context = If(SynchronizationContext.Current, New SynchronizationContext())
            paused = False
            canceling = False
            ' As a background thread, it does not keep the process alive.
            worker = New Thread(AddressOf Download) With {.IsBackground = True}
            worker.Start()
        End Sub

        ''' <summary>
        ''' TransferFile checks this flag only before each read, so the pending read finishes first.
        ''' It does not hold the HEAD size pass.
        ''' </summary>
        Public Sub Pause()
            paused = True
        End Sub

        Public Sub [Resume]()
            paused = False
        End Sub

        Public Sub [Stop]()
            ' canceling is reset only by Start, so CancelRequested is raised at most once per run.
            If worker Is Nothing OrElse Not worker.IsAlive OrElse canceling Then Return
            canceling = True
            RaiseEvent CancelRequested(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Send blocks the worker until the handler returns, so handlers see the fields as they
        ''' were when raised.
        ''' </summary>
        Private Sub Raise(ByVal raiser As Action)
            context.Send(Sub(state) raiser(), Nothing)
        End Sub

        Private Sub Download()
            Dim completedFiles As New List(Of String)
            Dim target As String = Nothing
            Try
                TotalSize = 0
                TotalProgress = 0
                If SupportsProgress Then
                    Raise(Sub() RaiseEvent CalculationFileSizesStarted(Me, EventArgs.Empty))
                    For i As Integer = 0 To Files.Count - 1
                        ' A cancel during sizing also skips the download loop, which checks the
                        ' same flag before each file.
                        If canceling Then Exit For
                        Dim number As Integer = i + 1
                        Raise(Sub() RaiseEvent CalculatingFileSize(Me, number))
                        Dim request As WebRequest = WebRequest.Create(Files(i).Path)
                        request.Method = "HEAD"
                        Using response As WebResponse = request.GetResponse()
                            ' When the server sends no length, ContentLength is -1 and counts as
                            ' 0, so TotalSize can be below the real total.
                            TotalSize += Math.Max(response.ContentLength, 0)
                        End Using
                    Next
                End If

                For Each file As FileInfo In Files
                    If canceling Then Exit For
                    CurrentFile = file
                    CurrentFileProgress = 0
                    CurrentFileSize = 0
                    Raise(Sub() RaiseEvent FileDownloadAttempting(Me, EventArgs.Empty))
                    Using response As WebResponse = WebRequest.Create(file.Path).GetResponse()
                        CurrentFileSize = response.ContentLength
                        Raise(Sub() RaiseEvent FileDownloadStarted(Me, EventArgs.Empty))
                        ' target is declared outside Try so that the Catch block can remove the
                        ' partly written file.
                        target = LocalDirectory & "\" & file.Name
                        Using input As Stream = response.GetResponseStream(), output As FileStream = IO.File.Create(target)
                            TransferFile(input, output)
                        End Using
                    End Using
                    ' TransferFile returns early on a cancel, so this file is incomplete and is
                    ' deleted. Only fully copied files enter completedFiles.
                    If canceling Then
                        IO.File.Delete(target)
                    Else
                        completedFiles.Add(target)
                    End If
                Next
            Catch ex As Exception
                ' A failed request or write ends the run as a cancel; its partial file goes.
                canceling = True
                ' Files already finished are left to DeleteCompletedFilesAfterCancel.
                If target IsNot Nothing AndAlso Not completedFiles.Contains(target) AndAlso IO.File.Exists(target) Then IO.File.Delete(target)
            End Try

            ' Canceled is raised after any deletions. Completed is raised only when no cancel and
            ' no exception happened.
            If canceling Then
                If DeleteCompletedFilesAfterCancel Then
                    Raise(Sub() RaiseEvent DeletingFilesAfterCancel(Me, EventArgs.Empty))
                    For Each path As String In completedFiles
                        IO.File.Delete(path)
                    Next
                End If
                Raise(Sub() RaiseEvent Canceled(Me, EventArgs.Empty))
            Else
                Raise(Sub() RaiseEvent Completed(Me, EventArgs.Empty))
            End If
        End Sub

        ' Copies the response into the file; holds while paused, ends early on a cancel.
        Private Sub TransferFile(ByVal input As Stream, ByVal output As Stream)
            Dim buffer(65535) As Byte
            Dim speedStart As DateTime = DateTime.Now
            Dim speedBytes As Long = 0
            Dim lastReport As DateTime = DateTime.MinValue
            Do
                ' While paused, the loop polls every 100 ms and restarts the speed window, so
                ' paused time does not lower the measured speed.
                While paused AndAlso Not canceling
                    Thread.Sleep(100)
                    speedStart = DateTime.Now
                    speedBytes = 0
                End While
                If canceling Then Exit Do
                ' Read returns 0 only at the end of the stream. That last pass still reports
                ' progress and then leaves the loop.
                Dim read As Integer = input.Read(buffer, 0, buffer.Length)
                If read > 0 Then output.Write(buffer, 0, read)
                CurrentFileProgress += read
                TotalProgress += read
                speedBytes += read
                Dim elapsed As Double = (DateTime.Now - speedStart).TotalSeconds
                ' Speed is measured over windows of at least one second. For example, 3,000,000
                ' bytes in 1.5 s gives 2,000,000 bytes per second.
                If elapsed >= 1 Then
                    DownloadSpeed = CLng(speedBytes / elapsed)
                    speedStart = DateTime.Now
                    speedBytes = 0
                End If
                ' Reports are limited to one per 100 ms, plus a final one at the end. Because
                ' lastReport starts at MinValue, the first read always reports.
                If read = 0 OrElse (DateTime.Now - lastReport).TotalMilliseconds >= 100 Then
                    ' Until a full window has passed, the partial window gives a first speed
                    ' estimate.
                    If DownloadSpeed = 0 AndAlso elapsed > 0 Then DownloadSpeed = CLng(speedBytes / elapsed)
                    lastReport = DateTime.Now
                    Raise(Sub() RaiseEvent ProgressChanged(Me, EventArgs.Empty))
                End If
                If read = 0 Then Exit Do
            Loop
        End Sub
    End Class
End Namespace
