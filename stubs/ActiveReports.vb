' Stand-in for DataDynamics ActiveReports, a commercial report engine that no package registry
' serves. It is not a renderer: it reads a plain layout file, raises the report's events, lays the
' sections out on pages and draws them (texts, lines, back colours) with System.Drawing. A printer
' cannot be had here, so Print writes the document as a PDF into a spool folder instead.

Namespace DataDynamics.ActiveReports

    Public Class ActiveReport
        Public ReadOnly Sections As New SectionCollection
        Public ReadOnly Fields As New FieldCollection
        Public ReadOnly Document As New Document
        Public Event DataInitialize(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Private mPage As Page
        Private mY As Single

        Public Class FetchEventArgs
            Inherits EventArgs
            Public EOF As Boolean
        End Class

        ''' <summary>Reads the layout (sizes in millimetres) embedded in the type's assembly.</summary>
        Public Sub LoadLayout(ByVal t As Type, ByVal resourceName As String)
            Dim xml As XElement
            Using s As Stream = t.Assembly.GetManifestResourceStream(resourceName)
                xml = XElement.Load(s)
            End Using
            Document.PageSize = New SizeF(CSng(xml.@PaperWidth), CSng(xml.@PaperHeight))
            Document.Margin = CSng(xml.@Margin)
            Document.FontName = xml.@FontName
            For Each xs As XElement In xml.Elements("Section")
                Sections.Add(Section.Create(xs))
            Next
        End Sub

        Public Sub Run()
            ' This stub groups only by the first GroupHeader found and its DataField, unlike
            ' ActiveReports, which supports nested group headers.
            Dim groupHeader As Section = FindSection(GetType(GroupHeader))
            Dim lastGroup As Object = Nothing
            Dim args As FetchEventArgs

            Document.Pages.Clear()
            mPage = Nothing
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Do
                args = New FetchEventArgs With {.EOF = True}
                RaiseEvent FetchData(Me, args)
                If args.EOF Then Exit Do
                If groupHeader IsNot Nothing Then
                    Dim value As Object = Fields(groupHeader.DataField).Value
                    If mPage Is Nothing OrElse Not Object.Equals(value, lastGroup) Then
                        If mPage IsNot Nothing Then Place(FindSection(GetType(GroupFooter)))
                        Place(groupHeader)
                        lastGroup = value
                    End If
                End If
                Place(FindSection(GetType(Detail)))
            Loop
            If mPage Is Nothing Then
                NewPage()
            Else
                Place(FindSection(GetType(GroupFooter)))
            End If
            PlaceFooter()

            For i As Integer = 0 To Document.Pages.Count - 1
                For Each item As PageItem In Document.Pages(i).Items
                    If item.Summary = "PageNumber" Then item.Text = CStr(i + 1)
                    If item.Summary = "PageCount" Then item.Text = CStr(Document.Pages.Count)
                Next
            Next
        End Sub

        Private Function FindSection(ByVal sectionType As Type) As Section
            For Each sec As Section In Sections
                If sec.GetType() Is sectionType Then Return sec
            Next
            Return Nothing
        End Function

        ''' <summary>Puts a section under the last one, on a new page when it does not fit.</summary>
        Private Sub Place(ByVal sec As Section)
            If sec Is Nothing Then Exit Sub
            Dim footer As Section = FindSection(GetType(PageFooter))
            Dim bottom As Single = Document.PageSize.Height - Document.Margin - If(footer Is Nothing, 0, footer.Height)
            If mPage Is Nothing OrElse mY + sec.Height > bottom Then NewPage()
            LayOut(sec)
        End Sub

        Private Sub NewPage()
            If mPage IsNot Nothing Then PlaceFooter()
            mPage = New Page
            Document.Pages.Add(mPage)
            mY = Document.Margin
            Dim header As Section = FindSection(GetType(PageHeader))
            If header IsNot Nothing Then LayOut(header)
        End Sub

        Private Sub PlaceFooter()
            Dim footer As Section = FindSection(GetType(PageFooter))
            If footer Is Nothing Then Exit Sub
            mY = Document.PageSize.Height - Document.Margin - footer.Height
            LayOut(footer)
        End Sub

        ''' <summary>Binds the fields, raises Format and copies what the section shows onto the page.</summary>
        Private Sub LayOut(ByVal sec As Section)
            For Each c As ARControl In sec.Controls
                Dim t As TextControl = TryCast(c, TextControl)
                If t IsNot Nothing AndAlso Not String.IsNullOrEmpty(t.DataField) Then
                    t.Text = CStr(Fields(t.DataField).Value)
                End If
            Next
            sec.OnFormat()
            Dim width As Single = Document.PageSize.Width - 2 * Document.Margin
            If sec.BackColor <> Color.Empty Then
                mPage.Items.Add(New PageItem With {.Bounds = New RectangleF(Document.Margin, mY, width, sec.Height), .BackColor = sec.BackColor})
            End If
            For Each c As ARControl In sec.Controls
                Dim item As New PageItem With {.Bounds = New RectangleF(Document.Margin + c.Left, mY + c.Top, c.Width, c.Height)}
                Dim t As TextControl = TryCast(c, TextControl)
                If t Is Nothing Then
                    item.IsLine = True
                Else
                    item.Text = If(t.Text, "")
                    item.Alignment = t.Alignment
                    item.FontSize = t.FontSize
                    item.Summary = t.Summary
                End If
                mPage.Items.Add(item)
            Next
            mY += sec.Height
        End Sub
    End Class

    Public Class SectionCollection
        Inherits KeyedCollection(Of String, Section)
        Protected Overrides Function GetKeyForItem(ByVal item As Section) As String
            Return item.Name
        End Function
    End Class

    Public Class Field
        Public Name As String
        Public Value As Object
    End Class

    Public Class FieldCollection
        Inherits KeyedCollection(Of String, Field)
        Public Overloads Sub Add(ByVal name As String)
            Add(New Field With {.Name = name})
        End Sub
        Protected Overrides Function GetKeyForItem(ByVal item As Field) As String
            Return item.Name
        End Function
    End Class

    Public MustInherit Class Section
        Public Name As String
        Public Height As Single
        Public BackColor As Color
        Public DataField As String
        Public ReadOnly Controls As New List(Of ARControl)
        Public Event Format(ByVal sender As Object, ByVal e As EventArgs)

        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub

        Friend Shared Function Create(ByVal xs As XElement) As Section
            Dim sec As Section
            Select Case xs.@Type
                Case "PageHeader" : sec = New PageHeader
                Case "GroupHeader" : sec = New GroupHeader
                Case "GroupFooter" : sec = New GroupFooter
                Case "PageFooter" : sec = New PageFooter
                Case Else : sec = New Detail
            End Select
            sec.Name = xs.@Name
            sec.Height = CSng(xs.@Height)
            sec.DataField = xs.@DataField
            For Each xc As XElement In xs.Elements()
                Dim c As ARControl
                Select Case xc.Name.LocalName
                    Case "Line" : c = New Line
                    Case "Label" : c = New Label
                    Case Else : c = New TextBox
                End Select
                c.Name = xc.@Name
                c.Left = CSng(xc.@Left)
                c.Top = CSng(xc.@Top)
                c.Width = CSng(xc.@Width)
                c.Height = CSng(xc.@Height)
                Dim t As TextControl = TryCast(c, TextControl)
                If t IsNot Nothing Then
                    t.Text = If(xc.@Text, "")
                    t.DataField = xc.@DataField
                    t.Summary = xc.@Summary
                    t.FontSize = CSng(If(xc.@FontSize, "9"))
                    If xc.@Align = "Right" Then t.Alignment = StringAlignment.Far
                    If xc.@Align = "Center" Then t.Alignment = StringAlignment.Center
                End If
                sec.Controls.Add(c)
            Next
            Return sec
        End Function
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public MustInherit Class ARControl
        Public Name As String
        Public Left, Top, Width, Height As Single
    End Class

    ''' <summary>A line from (Left, Top) to (Left + Width, Top + Height).</summary>
    Public Class Line
        Inherits ARControl
    End Class

    Public MustInherit Class TextControl
        Inherits ARControl
        Public Text As String = ""
        Public DataField As String
        Public Alignment As StringAlignment
        Public FontSize As Single
        ''' <summary>PageNumber or PageCount: the box shows that number.</summary>
        Public Summary As String
    End Class

    Public Class TextBox
        Inherits TextControl
    End Class

    Public Class Label
        Inherits TextControl
    End Class

    ''' <summary>What one section put on a page, in millimetres from the page's corner.</summary>
    Public Class PageItem
        Public Bounds As RectangleF
        Public Text As String
        Public BackColor As Color
        Public IsLine As Boolean
        Public Alignment As StringAlignment
        Public FontSize As Single
        Public Summary As String
    End Class

    Public Class Page
        Public ReadOnly Items As New List(Of PageItem)
    End Class

    Public Class Document
        Public ReadOnly Pages As New List(Of Page)
        Public PageSize As SizeF
        Public Margin As Single
        Public FontName As String

        ''' <summary>Draws page index on a white bitmap of dpi dots an inch.</summary>
        Public Function RenderPage(ByVal index As Integer, ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(PageSize.Width / 25.4F * dpi), CInt(PageSize.Height / 25.4F * dpi))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp), sf As New StringFormat(StringFormatFlags.NoWrap)
                g.Clear(Color.White)
                g.ScaleTransform(dpi / 25.4F, dpi / 25.4F)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                sf.LineAlignment = StringAlignment.Center
                For Each item As PageItem In Pages(index).Items
                    Dim r As RectangleF = item.Bounds
                    If item.IsLine Then
                        Using p As New Pen(Color.Black, 0.3F)
                            g.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom)
                        End Using
                    ElseIf item.Text Is Nothing Then
                        Using b As New SolidBrush(item.BackColor)
                            g.FillRectangle(b, r)
                        End Using
                    Else
                        sf.Alignment = item.Alignment
                        Using f As New Font(FontName, item.FontSize * 25.4F / 72, GraphicsUnit.Pixel)
                            g.DrawString(item.Text, f, Brushes.Black, r, sf)
                        End Using
                    End If
                Next
            End Using
            Return bmp
        End Function

        ''' <summary>The print: the document as a PDF in the folder REPORT_SPOOL names, else the temp folder.</summary>
        Public Sub Print()
            Dim folder As String = Environment.GetEnvironmentVariable("REPORT_SPOOL")
            If String.IsNullOrEmpty(folder) Then folder = Path.GetTempPath()
            Directory.CreateDirectory(folder)
            Call New Export.Pdf.PdfExport().Export(Me, Path.Combine(folder, "print_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".pdf"))
        End Sub
    End Class

    ''' <summary>Shows a document's pages one under another.</summary>
    Public Class Viewer
        Inherits Panel
        Private mDocument As Document

        Public Sub New()
            AutoScroll = True
            BackColor = Color.DimGray
        End Sub

        Public Property Document As Document
            Get
                Return mDocument
            End Get
            Set(ByVal value As Document)
                mDocument = value
                Controls.Clear()
                Dim y As Integer = 8
                For i As Integer = 0 To value.Pages.Count - 1
                    ' This stub renders every page once at 96 dpi when Document is set, with no
                    ' toolbar or zoom, unlike the ActiveReports viewer, which has both.
                    Dim pb As New PictureBox With {.Image = value.RenderPage(i, 96), .SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(8, y)}
                    Controls.Add(pb)
                    y += pb.Height + 8
                Next
            End Set
        End Property
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Pdf

    ''' <summary>Writes a document through PDFsharp, one page image to a PDF page.</summary>
    Public Class PdfExport
        Public Sub Export(ByVal document As Document, ByVal filePath As String)
            Using pdf As New PdfSharp.Pdf.PdfDocument
                For i As Integer = 0 To document.Pages.Count - 1
                    Dim page As PdfSharp.Pdf.PdfPage = pdf.AddPage()
                    page.Width = PdfSharp.Drawing.XUnit.FromMillimeter(document.PageSize.Width)
                    page.Height = PdfSharp.Drawing.XUnit.FromMillimeter(document.PageSize.Height)
                    Using bmp As Bitmap = document.RenderPage(i, 150), ms As New MemoryStream
                        bmp.Save(ms, Imaging.ImageFormat.Png)
                        ms.Position = 0
                        ' Each page goes into the PDF as a 150 dpi bitmap, so the text cannot be
                        ' selected or searched, unlike ActiveReports' PDF export, which writes
                        ' real text.
                        Using img As PdfSharp.Drawing.XImage = PdfSharp.Drawing.XImage.FromStream(ms), gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                            gfx.DrawImage(img, 0, 0, page.Width.Point, page.Height.Point)
                        End Using
                    End Using
                Next
                pdf.Save(filePath)
            End Using
        End Sub
    End Class

End Namespace
