''' <summary>
''' On load, reads the house data file at HdataFileName(IndNum1) from Module1 and fills ListView1
''' with the root's 番号 attribute. It then adds one name-and-text row for each child node of the root
''' except the last.
''' </summary>
Public Class 家屋情報Frm

    Private Sub 家屋情報Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument
        Dim xmlRoot As System.Xml.XmlElement
        Dim Xnode As System.Xml.XmlNode

        xmlDoc.Load(HdataFileName(IndNum1))
        xmlRoot = xmlDoc.DocumentElement

        ListView1.Items.Add("番号", 0)
        ListView1.Items(0).SubItems.Add(xmlRoot.GetAttribute("番号"))

        ''''' 最後の子（写真一覧）を除く家屋の情報
        For Each Xnode In xmlRoot.ChildNodes
            If Xnode IsNot xmlRoot.LastChild Then
                ListView1.Items.Add(Xnode.Name, 0).SubItems.Add(Xnode.InnerText)
            End If
        Next Xnode

    End Sub

End Class
