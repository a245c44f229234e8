' Writes an indented XML document to the target given by Form1.xmlwbservice, with two plugin
' entries under ActivePlugins inside root, then flushes and closes the writer.
Imports System.Xml

Module XMLwriter

    Public Sub Main()

        ' Create an XmlTextWriter.
        Dim writer = New XmlTextWriter(Form1.xmlwbservice, Nothing)


        ' Write the XML declaration and the plugin list.
        writer.Formatting = Formatting.Indented
        ' Passing False writes standalone="no" into the XML declaration.
        writer.WriteStartDocument(False)
        writer.WriteStartElement("root")
        writer.WriteStartElement("ActivePlugins")
        writer.WriteStartElement("Plugin Series=""1"" Folder=""WBGeneralPlugin""")
        writer.WriteEndElement()
        writer.WriteStartElement("Plugin Series=""3"" Folder=""WBDualPenPlugin""")
        writer.WriteEndElement()
        writer.WriteEndElement()

        writer.Flush()
        writer.Close()

    End Sub ' Main

End Module
