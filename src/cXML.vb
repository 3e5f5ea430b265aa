' Writes and reads small XML label records. Writing runs OpenWrite, then WriteElementString as
' often as needed, then Close, all on the one writer held in tw. OpenRead only stores the path,
' and each ReadElementString call opens its own reader and scans the file from its start.
Imports System.Xml

Public Class cXML

    Private tw As XmlTextWriter
    Private tr As XmlTextReader
    Private readfilename As String

    Sub New()
    End Sub

    Public Sub OpenWrite(ByVal filename As String, ByVal LabelName As String)
        tw = New XmlTextWriter(filename, Nothing)
        tw.WriteStartDocument()
        tw.WriteComment("DalriRa Label Definition")
        tw.WriteProcessingInstruction("Instruction", "Label Record")
        tw.WriteStartElement("l", "LabelDefinition", "urn:label")
        ' LabelName is left open here, so elements from WriteElementString nest inside it after
        ' the name text; Close's WriteEndElement ends it and WriteEndDocument closes the root.
        tw.WriteStartElement("LabelName")
        tw.WriteString(LabelName)
    End Sub

    Public Sub OpenRead(ByVal filename As String)
        readfilename = filename
    End Sub

    Public Sub Close()
        If Not tw Is Nothing Then
            tw.WriteEndElement()
            tw.WriteEndDocument() ' Ends the document
            tw.Close()
        End If

        If Not tr Is Nothing Then
            tr.Close()
        End If

    End Sub

    Public Sub WriteElementString(ByVal ElementName As String, ByVal Element As String)
        tw.WriteStartElement(ElementName, "")
        tw.WriteString(Element)
        tw.WriteEndElement()
    End Sub

    Public Function ReadElementString(ByVal ElementName As String) As String
        ' Returned when no text follows a start tag of the requested name; e.g. after OpenWrite(f,
        ' "Box") and WriteElementString("Width", "10"), asking for "Width" gives "10" and asking
        ' for "Height" gives "0".
        Const NOELEMENT As String = "0"
        Dim CurrentElement As String = ""
        Dim RetVal As String = ""
        tr = New XmlTextReader(readfilename)
        While tr.Read()

            Select Case tr.NodeType
                Case XmlNodeType.Element
                    CurrentElement = tr.Name
                Case XmlNodeType.Text
                    If (CurrentElement = ElementName) Then
                        ' The first text node after a start tag with this name wins. Text under
                        ' any other element is ignored. The file is let go before the value is
                        ' returned, so a later save can write it.
                        RetVal = tr.Value
                        tr.Close()
                        Return RetVal
                    End If
            End Select
        End While
        tr.Close()
        Return NOELEMENT
    End Function

End Class
