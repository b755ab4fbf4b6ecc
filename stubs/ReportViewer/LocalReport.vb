' Stand-in for a report renderer: Microsoft ReportViewer's LocalReport, ReportDataSource and ReportParameter
' (Microsoft.Reporting.WinForms), holding only the members WaveCall calls. It reads the RDL the program embeds
' (.rdlc: Body items Textbox, Image and Tablix; expressions of "text", Parameters!X.Value and Fields!X.Value
' joined by &) and lays the items out at their positions in cm.
Public Class ReportParameter
    Friend ReadOnly Name, Value As String

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As Object)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

Public Class LocalReport
    Public Property ReportEmbeddedResource As String
    Public Property EnableExternalImages As Boolean
    Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    Private rdl As XElement, loaded As String
    Private ReadOnly values As New Dictionary(Of String, String)

    ' Like the real one, a parameter the report does not declare is refused.
    Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
        Dim declared = Kid(Definition(), "ReportParameters").Elements().Select(Function(p) p.@Name).ToList()
        For Each p In parameters
            If Not declared.Contains(p.Name) Then Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
            values(p.Name) = p.Value
        Next
    End Sub

    ' The report is read from the program's assembly (or, under a test host, the loaded one holding it).
    Private Function Definition() As XElement
        If loaded <> ReportEmbeddedResource Then
            Dim program As Assembly = {Assembly.GetEntryAssembly()}.Concat(AppDomain.CurrentDomain.GetAssemblies()).First(
                Function(a) a IsNot Nothing AndAlso Not a.IsDynamic AndAlso a.GetManifestResourceNames().Contains(ReportEmbeddedResource))
            rdl = XElement.Load(program.GetManifestResourceStream(ReportEmbeddedResource))
            loaded = ReportEmbeddedResource
            values.Clear()
        End If
        Return rdl
    End Function

    Friend Function Render() As Control()
        Return Kid(Kid(Definition(), "Body"), "ReportItems").Elements().Select(AddressOf Item).ToArray()
    End Function

    Private Function Item(ByVal x As XElement) As Control
        Dim c As Control
        Select Case x.Name.LocalName
            Case "Textbox"
                c = New Label With {.Text = Text(x, Nothing), .UseMnemonic = False}
            Case "Image"
                ' External images only; the source is a path such as c:\wavecall\graph1.png, "file://" allowed.
                Dim path As String = Text(x, Nothing).Replace("file://", "")
                c = New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
                ' Only external images are loaded here, so an image the report embeds or takes
                ' from a database stays blank, unlike the real control, which draws those sources
                ' too.
                If EnableExternalImages AndAlso Kid(x, "Source").Value = "External" AndAlso File.Exists(path) Then
                    CType(c, PictureBox).Image = Image.FromFile(path)
                End If
            Case Else
                c = Table(x)
        End Select
        c.SetBounds(Cm(x, "Left"), Cm(x, "Top"), Cm(x, "Width"), If(TypeOf c Is DataGridView, c.Height, Cm(x, "Height")))
        Return c
    End Function

    ' A Tablix's first row holds the column headers, its second row the cells shown for each record.
    Private Function Table(ByVal x As XElement) As DataGridView
        Dim grid As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                                           .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Dim rows = x.Descendants().Where(Function(d) d.Name.LocalName = "TablixRow").ToList()
        For Each h In rows(0).Descendants().Where(Function(d) d.Name.LocalName = "Textbox")
            grid.Columns.Add(h.@Name, Text(h, Nothing))
        Next
        Dim cells = rows(1).Descendants().Where(Function(d) d.Name.LocalName = "Textbox").ToList()
        For Each record In CType(DataSources.First(Function(s) s.Name = Kid(x, "DataSetName").Value).Value, IEnumerable)
            grid.Rows.Add(cells.Select(Function(t) CObj(Text(t, record))).ToArray())
        Next
        grid.Height = grid.ColumnHeadersHeight + grid.Rows.Count * grid.RowTemplate.Height + 3
        Return grid
    End Function

    Private Function Text(ByVal x As XElement, ByVal record As Object) As String
        ' Only quoted literals, Parameters!X.Value and Fields!X.Value joined by & are understood
        ' here, and any other term comes back as its own text, while the real ReportViewer
        ' evaluates each expression as a full Visual Basic expression.
        Return String.Concat(x.Descendants().Where(Function(d) d.Name.LocalName = "Value").Select(Function(v) Eval(v.Value, record)))
    End Function

    Private Function Eval(ByVal expr As String, ByVal record As Object) As String
        If Not expr.StartsWith("=") Then Return expr
        Dim result As String = "", term As String = "", quoted As Boolean
        For Each ch As Char In expr.Substring(1) & "&"
            If ch = """"c Then quoted = Not quoted
            If ch = "&"c AndAlso Not quoted Then
                result &= Operand(term.Trim(), record)
                term = ""
            Else
                term &= ch
            End If
        Next
        Return result
    End Function

    Private Function Operand(ByVal t As String, ByVal record As Object) As String
        Dim name As String = t.Substring(t.IndexOf("!") + 1).Replace(".Value", "")
        If t.StartsWith("""") Then Return t.Substring(1, t.Length - 2).Replace("""""", """")
        ' A declared parameter that was never set gives "" in this stub, unlike the real
        ' LocalReport, which stops processing with a missing-value error when the parameter has no
        ' default.
        If t.StartsWith("Parameters!") Then Return If(values.ContainsKey(name), values(name), "")
        If t.StartsWith("Fields!") Then Return Convert.ToString(TypeDescriptor.GetProperties(record)(name).GetValue(record))
        Return t
    End Function

    Private Shared Function Kid(ByVal x As XElement, ByVal name As String) As XElement
        Return x.Elements().First(Function(c) c.Name.LocalName = name)
    End Function

    Private Shared Function Cm(ByVal x As XElement, ByVal name As String) As Integer
        Return CInt(Val(Kid(x, name).Value) * 96 / 2.54)
    End Function
End Class
