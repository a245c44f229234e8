Imports System.IO
Imports NUnit.Framework

Public Class Form1Tests

    <Test>
    Public Sub BoardButtonWritesPluginListThenRunsBoardProgramToItsEnd()
        ' The default Form1 instance is shared, so these path fields stay set for later tests; the
        ' assertions rely on XMLwriter.Main writing to form.xmlwbservice.
        Dim form = WindowsApplication1.My.MyProject.Forms.Form1
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim copy = Path.Combine(dir, "copy.xml")
        form.xmlwbservice = Path.Combine(dir, "wbservice.xml")
        form.exewbservice = Path.Combine(dir, "wbservice.exe")
        ' The script waits one second and then copies the XML, so copy.xml exists when read only
        ' if the click waited for the program to end.
        File.WriteAllText(form.exewbservice, "#!/bin/sh" & vbLf & "sleep 1; cp '" & form.xmlwbservice & "' '" & copy & "'" & vbLf)
        ' The script needs the execute bit before it can be started directly.
        Process.Start("chmod", "+x " & form.exewbservice).WaitForExit()
        form.Show()

        form.btnHdBord.PerformClick()

        Dim written = File.ReadAllText(form.xmlwbservice)
        Assert.That(written, Does.Contain("WBGeneralPlugin").And.Contain("WBDualPenPlugin"))
        Assert.That(File.ReadAllText(copy), [Is].EqualTo(written))
        form.Close()
    End Sub

    <Test>
    Public Sub XmlWriterOverwritesLongerFileWholeWithBothPlugins()
        Dim form = WindowsApplication1.My.MyProject.Forms.Form1
        form.xmlwbservice = Path.GetTempFileName()
        ' Leftover characters from an untruncated overwrite would make XDocument.Load fail.
        File.WriteAllText(form.xmlwbservice, New String("x"c, 5000))

        WindowsApplication1.XMLwriter.Main()

        Dim plugins = XDocument.Load(form.xmlwbservice).Descendants("Plugin")
        ' Both plugins must appear in this order, with series 1 and 3.
        Assert.That(plugins.Select(Function(p) p.@Series & " " & p.@Folder),
                    [Is].EqualTo({"1 WBGeneralPlugin", "3 WBDualPenPlugin"}))
    End Sub
End Class
