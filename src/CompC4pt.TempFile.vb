' Creates a temporary file, appends a fixed greeting line to it, and provides helpers to print it
' to the console or delete it. The button handler chains creation and appending by passing the
' path from CreateTmpFile straight to UpdateTmpFile. Each helper catches its own exceptions and
' reports them to the console instead of propagating them.
Imports System.IO

Partial Public Class CompC4pt
    Inherits Form

    Private Sub releaseObject(ByVal obj As Object)
        'Try to release and clean the created Excel Handle
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Runs after either branch, so a collection is forced even when the release throws.
            GC.Collect()
        End Try
    End Sub
    Private Sub btnCreateTmpFile_Click(sender As Object, e As EventArgs) Handles btnCreateTmpFile.Click
        ' If creation fails, an empty path is passed on, and the append fails inside
        ' UpdateTmpFile's own handler, which logs it.
        UpdateTmpFile(CreateTmpFile)
    End Sub
    Private Shared Function CreateTmpFile() As String
        Dim retval As String = String.Empty
        Try
            ' GetTempFileName creates a zero-byte file with a unique name and returns its full
            ' path.
            retval = System.IO.Path.GetTempFileName()
            Dim fi As FileInfo = New FileInfo(retval)
            ' This assignment replaces every existing attribute with Temporary alone.
            fi.Attributes = FileAttributes.Temporary
            Console.WriteLine("Temp file created at" & retval)

            ' The path appears as the message text, with "filename" as the dialog's title.
            MsgBox(retval, MsgBoxStyle.OkOnly, "filename")
        Catch ex As Exception
            Console.WriteLine("Unable to create temp file or set its attributes" & ex.Message)
        End Try
        Return retval
    End Function
    Private Shared Sub UpdateTmpFile(tmpFile As String)
        Dim sw As StreamWriter
        Try
            sw = IO.File.AppendText(tmpFile)
            sw.WriteLine("Hello, how r YOU")
            sw.Flush()
            sw.Close()
            Console.WriteLine("Temp file updated")
        Catch ex As Exception
            Console.WriteLine("error writing to file" & ex.Message)
        End Try
    End Sub
    Private Shared Sub ReadTmpFile(tmpFile As String)
        Dim sr As StreamReader
        Try
            sr = File.OpenText(tmpFile)
            Console.WriteLine(("temp file contents" & sr.ReadToEnd()))
            sr.Close()
        Catch ex As Exception
            Console.WriteLine("error reading from file" & ex.Message)
        End Try
    End Sub
    Private Shared Sub DeleteTmpFile(ByVal tmpFile As String)
        Try
            ' Checking existence first makes deleting a missing path a silent no-op.
            If File.Exists(tmpFile) Then
                File.Delete(tmpFile)
                Console.WriteLine("temp file deleted")
            End If
        Catch ex As Exception
            Console.WriteLine("error deleting file" & ex.Message)
        End Try
    End Sub
End Class
