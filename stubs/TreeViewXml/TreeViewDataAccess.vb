' Stand-in for the TreeViewXml library that B7 imports (the library itself can't be had here):
' it saves a TreeView's nodes to an XML file and builds them again from that file.
Imports System.Xml

Public Class TreeViewDataAccess

    ''' <summary>
    ''' Writes every node, with its children, as a Node element holding its text, key, image
    ''' indexes and tooltip text.
    ''' </summary>
    Public Shared Sub SaveTreeViewData(ByVal treeView As TreeView, ByVal path As String)
        Dim doc As New XmlDocument
        doc.AppendChild(doc.CreateElement("TreeView"))
        SaveNodes(treeView.Nodes, doc.DocumentElement)
        doc.Save(path)
    End Sub

    Private Shared Sub SaveNodes(ByVal nodes As TreeNodeCollection, ByVal parent As XmlElement)
        For Each node As TreeNode In nodes
            Dim element As XmlElement = parent.OwnerDocument.CreateElement("Node")
            element.SetAttribute("Text", node.Text)
            element.SetAttribute("Key", node.Name)
            element.SetAttribute("ImageIndex", node.ImageIndex.ToString())
            element.SetAttribute("SelectedImageIndex", node.SelectedImageIndex.ToString())
            element.SetAttribute("ToolTipText", node.ToolTipText)
            parent.AppendChild(element)
            SaveNodes(node.Nodes, element)
        Next
    End Sub

    ''' <summary>
    ''' Clears the tree and adds the nodes that SaveTreeViewData wrote to the file.
    ''' </summary>
    Public Shared Sub LoadTreeViewData(ByVal treeView As TreeView, ByVal path As String)
        Dim doc As New XmlDocument
        doc.Load(path)
        treeView.Nodes.Clear()
        LoadNodes(treeView.Nodes, doc.DocumentElement)
    End Sub

    Private Shared Sub LoadNodes(ByVal nodes As TreeNodeCollection, ByVal parent As XmlElement)
        For Each element As XmlElement In parent.SelectNodes("Node")
            Dim node As TreeNode = nodes.Add(element.GetAttribute("Key"), element.GetAttribute("Text"), _
                CInt(element.GetAttribute("ImageIndex")), CInt(element.GetAttribute("SelectedImageIndex")))
            node.ToolTipText = element.GetAttribute("ToolTipText")
            LoadNodes(node.Nodes, element)
        Next
    End Sub
End Class
