' Button1 reads a fixed RSS feed into a DataSet and binds its item elements to the gv grid.
Imports System.Xml

Public Class FrmNoticiasOnline
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim url As String = "http://www.estadao.com.br/rss/ultimas.xml"
        Dim ds As New DataSet("XMLDataSet")
        Dim doc As New XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(url)
        Using reader As New XmlTextReader(url)
            reader.XmlResolver = Nothing
            ds.ReadXml(reader)
        End Using
        ' ReadXml builds one table per repeated element, so "item" has one row per feed entry.
        Me.gv.DataSource = ds.Tables("item")
    End Sub


End Class
