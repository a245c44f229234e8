Module modExecute
    ''' <summary>
    ''' Blocks the caller until the started program exits. The return value is the CreateNoWindow
    ''' setting, not the program's exit code, so it does not report whether the run succeeded.
    ''' </summary>
    Public Function ExecCmd(cmdline As String, cmdParm As String)
        Dim myProcess As New Process()   'Declare System.Diagnostics.Process()
        Dim path = System.Environment.GetFolderPath(Environment.SpecialFolder.System) 'haalt het systeem path op

        'Maakt het proces rdy om te starten
        Try
            myProcess.StartInfo.FileName = cmdline          'Wat te lanceren ( het process)
            myProcess.StartInfo.Arguments = cmdParm         'De parameters/argumenten
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden     'Proces op onzichtbaar
            myProcess.StartInfo.CreateNoWindow = True       'Geen venster aanmaken
            Cursor.Current = Cursors.Default
            myProcess.Start()         'Start process

            myProcess.WaitForExit()   'Wacht tot het proces klaar is
            myProcess.Close()         'Close proces en geef de ruimte weer vrij
            ExecCmd = myProcess.StartInfo.CreateNoWindow ' Geven deze argumentwaarde terug
        Catch ex As Exception
            ' Any failure lands here and shows this message, not only a missing file.
            MsgBox("Kan het bestand " & cmdline & " niet vinden. " & vbCrLf & "Probeer het opnieuw, waarschuw de Administrator wanneer het programma nog niet start." & vbCrLf & vbCrLf & "Source:" & vbCrLf & " -- modExecute - ExecCmd ---", MsgBoxStyle.Critical, "Fout Opgetreden")
            ExecCmd = myProcess.StartInfo.CreateNoWindow
        End Try


    End Function
End Module
