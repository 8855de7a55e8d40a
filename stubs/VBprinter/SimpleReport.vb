' Stand-in for the outside print library VBprinter: its report component SimpleReport, written
' from the calls the program makes on it. A report prints its grid as a DGVprint would, with the
' settings of a scheme (.yp file or template string): the DGVprint settings, and optionally a
' header tree of its own over the grid's columns, in the plain XML text of ReportScheme.
Imports System.IO
Imports System.Xml

Public Class SimpleReport

    Private grid As DataGridView
    Private changed As Boolean

    Public Property IsImmediatePrint As Boolean
    Public Property IsImmediatePrintShowPrintDialog As Boolean

    ''' <summary>True when the user changed the scheme in the settings screen of the last print.</summary>
    Public ReadOnly Property IsChanged As Boolean
        Get
            Return changed
        End Get
    End Property

    Public Sub SetReportDataSource(ByVal dgv As DataGridView)
        grid = dgv
    End Sub

    ''' <summary>
    ''' Prints the grid with the scheme in the file (a missing file is an empty scheme): at once
    ''' (IsImmediatePrint), or in a preview that offers the settings screen when canChange and
    ''' printing when canPrint. When keepChanges, a scheme the user changed is written back.
    ''' </summary>
    Public Sub Print(ByVal schemeFile As String, ByVal canChange As Boolean, ByVal canPrint As Boolean, ByVal keepChanges As Boolean)
        Dim result = Run(ReadScheme(schemeFile), canChange, canPrint)
        If changed AndAlso keepChanges Then File.WriteAllText(schemeFile, result)
    End Sub

    ''' <summary>As Print, with the scheme as text; a changed scheme comes back in template.</summary>
    Public Sub Print2(ByRef template As String, ByVal canChange As Boolean, ByVal canPrint As Boolean, ByVal keepChanges As Boolean)
        Dim result = Run(If(template, ""), canChange, canPrint)
        If changed AndAlso keepChanges Then template = result
    End Sub

    Friend Shared Function ReadScheme(ByVal schemeFile As String) As String
        Return If(File.Exists(schemeFile), File.ReadAllText(schemeFile), "")
    End Function

    Friend ReadOnly Property Source As DataGridView
        Get
            Return grid
        End Get
    End Property

    ''' <summary>Prints with the scheme; returns the scheme as it stands afterwards.</summary>
    Private Function Run(ByVal text As String, ByVal canChange As Boolean, ByVal canPrint As Boolean) As String
        Dim scheme = ReportScheme.FromText(text)
        Dim before = scheme.ToText()
        Dim settings = scheme.Settings
        Using doc As New VB2008Print With {.Dock = DockStyle.Fill}
            If IsImmediatePrint Then
                settings.Build(doc, grid, scheme.Tree, "")
                doc.IsImmediatePrintNotPreview = True
                doc.IsImmediatePrintNotPreviewShowPrintDialog = IsImmediatePrintShowPrintDialog
                doc.EndDoc()
            Else
                Using window As New Form With {.Text = settings.WindowTitle, .Size = New Size(900, 760), .StartPosition = FormStartPosition.CenterScreen}
                    Dim bar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
                    Dim edit = bar.Items.Add("修改打印参数")
                    edit.Visible = canChange
                    window.Controls.Add(doc)
                    window.Controls.Add(bar)
                    Dim show = Sub()
                                   settings.Build(doc, grid, scheme.Tree, "")
                                   doc.EnabledPrint = settings.EnabledPrint AndAlso canPrint
                                   doc.EndDoc()
                                   window.Text = settings.WindowTitle
                               End Sub
                    AddHandler edit.Click, Sub()
                                               If settings.EditSettings() Then show()
                                           End Sub
                    show()
                    window.ShowDialog()
                    window.Controls.Remove(doc)
                End Using
            End If
        End Using
        Dim after = scheme.ToText()
        changed = after <> before
        Return after
    End Function

End Class

''' <summary>
''' A SimpleReport scheme: DGVprint settings, each one that differs from a new DGVprint's as an
''' element named after the property holding its invariant text, and an optional header tree:
''' &lt;Scheme&gt;&lt;MainTitle&gt;…&lt;/MainTitle&gt;&lt;Header&gt;&lt;Node Text="…"&gt;…&lt;/Header&gt;&lt;/Scheme&gt;.
''' </summary>
Friend Class ReportScheme
    Public Settings As New DGVprint
    Public Tree As TreeView

    Public Shared Function FromText(ByVal text As String) As ReportScheme
        Dim scheme As New ReportScheme
        If String.IsNullOrWhiteSpace(text) Then Return scheme
        Dim xml As New XmlDocument
        xml.LoadXml(text)
        For Each p In DGVprint.Settings()
            Dim e = xml.DocumentElement(p.Name)
            If e IsNot Nothing Then p.SetValue(scheme.Settings, ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(e.InnerText))
        Next
        Dim header = xml.DocumentElement("Header")
        If header IsNot Nothing Then
            scheme.Tree = New TreeView
            AddNodes(header, scheme.Tree.Nodes)
        End If
        Return scheme
    End Function

    Private Shared Sub AddNodes(ByVal parent As XmlElement, ByVal nodes As TreeNodeCollection)
        For Each e In parent.ChildNodes.OfType(Of XmlElement)()
            AddNodes(e, nodes.Add(e.GetAttribute("Text")).Nodes)
        Next
    End Sub

    Public Function ToText() As String
        Dim xml As New XmlDocument
        Dim root = xml.AppendChild(xml.CreateElement("Scheme"))
        Dim plain As New DGVprint
        For Each p In DGVprint.Settings()
            Dim converter = ComponentModel.TypeDescriptor.GetConverter(p.PropertyType)
            Dim value = converter.ConvertToInvariantString(p.GetValue(Settings))
            If value <> converter.ConvertToInvariantString(p.GetValue(plain)) Then root.AppendChild(xml.CreateElement(p.Name)).InnerText = value
        Next
        If Tree IsNot Nothing Then WriteNodes(Tree.Nodes, root.AppendChild(xml.CreateElement("Header")))
        Dim text As New Text.StringBuilder
        Using writer = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True, .Indent = True})
            xml.Save(writer)
        End Using
        Return text.ToString()
    End Function

    Private Shared Sub WriteNodes(ByVal nodes As TreeNodeCollection, ByVal parent As XmlNode)
        For Each n As TreeNode In nodes
            Dim e = CType(parent.AppendChild(parent.OwnerDocument.CreateElement("Node")), XmlElement)
            e.SetAttribute("Text", n.Text)
            WriteNodes(n.Nodes, e)
        Next
    End Sub
End Class

Partial Public Class VB2008Print

    ''' <summary>
    ''' Adds the report printed with the scheme file to the current document, from a new page on,
    ''' with the scheme's own paper, margins and page header and footer texts.
    ''' </summary>
    Public Sub PrintSimpleReport(ByVal schemeFile As String, ByVal report As SimpleReport)
        Dim scheme = ReportScheme.FromText(SimpleReport.ReadScheme(schemeFile))
        scheme.Settings.AddPages(Me, report.Source, scheme.Tree, "")
    End Sub

End Class
