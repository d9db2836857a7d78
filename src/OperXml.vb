Imports System.Xml

Namespace Global.OperClass
    ''' <summary>
    ''' Reads an XML file once and answers look-ups by element path.
    ''' </summary>
    Public Class OperXml
        Private Doc As XmlDocument

        Public Sub ImportXml(ByVal FilePath As String)
            Doc = New XmlDocument
            Using fs As New IO.FileStream(FilePath.Replace("\"c, IO.Path.DirectorySeparatorChar), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Doc.Load(fs)
            End Using
        End Sub

        ''' <summary>
        ''' The text of the first element Name under the element path NodePath, or "&lt;error&gt;" when
        ''' there is none.
        ''' </summary>
        Public Function getXmlNodeText(ByVal NodePath As String, ByVal Name As String) As String
            Dim node As XmlNode = Doc.SelectSingleNode(NodePath & "/" & Name)
            If node Is Nothing Then Return "<error>"
            Return node.InnerText
        End Function

        Public Function GetNodeList(ByVal NodePath As String) As XmlNodeList
            Return Doc.SelectNodes(NodePath)
        End Function
    End Class
End Namespace
