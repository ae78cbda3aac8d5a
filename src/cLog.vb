Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing

Public Class cLog

    Private WithEvents oDoc As PrintDocument
    Private oFile As StreamReader

    Public Sub AddToLog(ByVal Record As String, ByVal FileName As String)
        Dim oFile As StreamWriter
        Try
            'open/create file for writing/appending 
            oFile = File.AppendText(FileName)
            'the following is the recommeded syntax for writing to text file
            oFile.WriteLine(Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & Record)
        Catch Ex As Exception
            MsgBox("Error while writing connections to file! " & Ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
        Finally
            ' oFile is Nothing when AppendText failed.
            If Not oFile Is Nothing Then
                oFile.Close()
            End If
        End Try
    End Sub

    Public Sub DeleteBefore(ByVal Moment As Date, ByVal FileName As String)
        Dim oFile As StreamReader
        Dim oTmpFile As StreamWriter
        Dim sLine As String
        Dim bCopied As Boolean
        Dim TmpFileName As String = "C:\FTP_TMP.txt"

        If Dir(FileName) <> "" Then
            'copying records from selected date until EOF to
            'temporary file
            Try
                'open file for reading
                oFile = File.OpenText(FileName)
                'Delete temporary file in case it exists.
                If Dir(TmpFileName) <> "" Then
                    File.Delete(TmpFileName)
                End If
                'Create temporary file
                oTmpFile = File.CreateText(TmpFileName)
                'read the first record
                sLine = oFile.ReadLine()
                Dim sTmp As String
                If Not IsNothing(sLine) Then
                    ' The timestamp is expected in the first 19 characters of each line.
                    sTmp = sLine.Substring(0, 19)
                    If Not IsDate(sTmp) Then
                        ' An unreadable timestamp gets an early placeholder date, so for any later
                        ' Moment the line counts as old and is dropped.
                        sTmp = "01-01-1601 00:00:01"
                    End If
                Else
                    sTmp = "01-01-1601 00:00:01"
                End If

                ' And does not short-circuit, so CDate(sTmp) is evaluated even after end of file.
                ' That is why sTmp must always hold a parseable date. This loop drops every
                ' leading line dated on or before Moment.
                Do While Not IsNothing(sLine) And CDate(sTmp) <= Moment
                    sLine = oFile.ReadLine()
                    If Not IsNothing(sLine) Then
                        sTmp = sLine.Substring(0, 19)
                        If Not IsDate(sTmp) Then
                            sTmp = "01-01-1601 00:00:01"
                        End If
                    Else
                        sTmp = "01-01-1601 00:00:01"
                    End If
                Loop

                ' The first line that stopped the previous loop is still in sLine, so it is
                ' written first and kept.
                Do While Not IsNothing(sLine)
                    oTmpFile.WriteLine(sLine)
                    sLine = oFile.ReadLine()
                Loop
                bCopied = True
            Catch exEndOfStream As EndOfStreamException
                'do not display an error message
                'when EOF is reached
            Catch exGen As Exception
                MsgBox("Error occurred while cleaning log file! - " & exGen.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
            Finally
                ' Both files are closed first so the log can be deleted and replaced. After an
                ' error the log is kept as it was.
                If Not oFile Is Nothing Then
                    oFile.Close()
                End If
                If Not oTmpFile Is Nothing Then
                    oTmpFile.Close()
                End If
                'remove old log file
                If bCopied Then File.Delete(FileName)
                'rename the new file, replacing the old file
                If bCopied And Dir(TmpFileName) <> "" Then
                    File.Move(TmpFileName, FileName)
                End If
            End Try
        End If
    End Sub

    Public Sub DeleteLog(ByVal FileName As String)
        If Dir(FileName) <> "" Then
            File.Delete(FileName)
        End If
    End Sub

    Public Sub PrintLog(ByVal FileName As String)
        If Dir(FileName) <> "" Then
            Try
                'open the file for reading
                oFile = File.OpenText(FileName)
                'initialize printing document
                oDoc = New System.Drawing.Printing.PrintDocument()
                ' Print raises PrintPage once per page. The class-level reader stays open between
                ' pages, so each page continues where the last one stopped, and is closed after.
                oDoc.Print()
            Catch ex As Exception
                MsgBox("Error occurred while printing log! - " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
            Finally
                If Not oFile Is Nothing Then
                    oFile.Close()
                End If
            End Try
        End If
    End Sub

    'This function is called for each page that is printed
    Private Sub oDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles oDoc.PrintPage
        Dim oFnt As Font
        Dim fHeight As Single
        Dim fTop As Single

        ' Mono's print Graphics takes its coordinates as points, while the margins come in hundredths
        ' of an inch, so pages would run past their bottom edge. The Graphics is reused from page
        ' to page, so the scale is set afresh each time.
        If Not IsNothing(Type.GetType("Mono.Runtime")) Then
            e.Graphics.Transform = New Drawing2D.Matrix(0.72, 0, 0, 0.72, 0, 0)
        End If
        oFnt = New Font("Courier New ", 12)
        fHeight = oFnt.GetHeight(e.Graphics)
        'Set the top margin of the page to print
        fTop = e.MarginBounds.Top

        If oFile.Peek() <> -1 Then
            ' Each line is drawn one font height below the previous one. The first line sits one
            ' line below the top margin.
            Do
                'Increment the top indent by the height of the font
                fTop += fHeight
                'Draw the line of the document
                e.Graphics.DrawString(oFile.ReadLine(), oFnt, Brushes.Black, _
                e.MarginBounds.Left, fTop)
                'Check if end of page has been reached
            Loop Until fTop >= e.MarginBounds.Bottom Or oFile.Peek() = -1
        End If

        'Check if there are more pages, keep printing until oFile.Peek()=-1
        e.HasMorePages = (oFile.Peek() <> -1)
        oFnt.Dispose()
    End Sub

End Class
