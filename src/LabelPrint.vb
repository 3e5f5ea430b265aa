''' <summary>
''' Prints address labels for an array of records onto sheets of two columns by four rows, either
''' straight to the printer or through a preview dialog. PrintLabel attaches the page handler,
''' applies the printer and margins, stores the records and the starting cell, then starts the job.
''' At the start of each run, pdoc_BeginPrint rewinds labelindex and m_StartLabel, and
''' pdoc_PrintLabel draws from there. It places text with GetTextXandY and GetTitleXandY, which
''' scale a layout in reference-sheet units to the paper size. When a page's eight cells fill, the
''' handler saves its place and asks for another page.
''' </summary>
Public Class LabelPrint
    ''' <summary>
    ''' One record per label; pdoc_PrintLabel copies the address fields into the m_ fields and draws
    ''' eBayUser, ItemID and ShippingService together on one small footer line.
    ''' </summary>
    Public Structure LabelPrintType
        Dim Name As String
        Dim Address1 As String
        Dim Address2 As String
        Dim Address3 As String
        Dim City As String
        Dim County As String
        Dim Postcode As String
        Dim CountryCode As String
        Dim Country As String
        Dim ItemTitle As String
        Dim FromDetails As String
        Dim ItemID As String
        Dim eBayUser As String
        Dim ShippingService As String
    End Structure

    Dim m_Name As String
    Dim m_Address1 As String
    Dim m_Address2 As String
    Dim m_Address3 As String
    Dim m_City As String
    Dim m_County As String
    Dim m_Postcode As String
    Dim m_Country As String
    Dim m_ItemTitle As String
    Dim m_NumLabelsX As Integer
    Dim m_NumLabelsY As Integer

    Dim m_labelsX As Integer
    Dim m_labelsY As Integer
    Dim m_labelsXGap As Integer
    Dim m_labelsYGap As Integer
    Dim m_labelWidth As Single
    Dim m_labelHeight As Single
    ''' <summary>
    ''' Reference sheet size that the paper size is divided by to get scale factors. For A4 paper,
    ''' PaperSize reports 827 by 1169 hundredths of an inch, so xFactor = 827 / 210 * 0.99 ≈ 3.90
    ''' and yFactor = 1169 / 295 * 0.99 ≈ 3.92.
    ''' </summary>
    Dim A4X As Integer = 210
    Dim A4Y As Integer = 295
    ''' <summary>
    ''' Declared without a type, so held as Object; the vertical pad moves address text down from
    ''' the cell top.
    ''' </summary>
    Dim m_labelTextXPad = 0
    Dim m_labelTextYPad = 8

    Dim m_labelTextX As Integer
    Dim m_labelTextY As Integer
    Dim m_xFactor As Single
    Dim m_yfactor As Single
    ''' <summary>
    ''' m_StartLabel is the cell where the current page starts drawing; m_FirstLabel keeps the
    ''' caller's value so pdoc_BeginPrint can restore it for each run, such as a preview followed by
    ''' a print.
    ''' </summary>
    Dim m_StartLabel As Integer
    Dim m_FirstLabel As Integer

    ''' <summary>
    ''' Object-typed wrappers over the m_ fields; pdoc_PrintLabel overwrites those fields for each
    ''' label it draws, so after a run they hold the last label drawn.
    ''' </summary>
    Public Property Name() As Object
        Get
            Name = m_Name
        End Get
        Set(ByVal Value)
            m_Name = Value
        End Set
    End Property
    Public Property Address1() As Object
        Get
            Address1 = m_Address1
        End Get
        Set(ByVal Value)
            m_Address1 = Value
        End Set
    End Property
    Public Property Address2() As Object
        Get
            Address2 = m_Address2
        End Get
        Set(ByVal Value)
            m_Address2 = Value
        End Set
    End Property
    Public Property Address3() As Object
        Get
            Address3 = m_Address3
        End Get
        Set(ByVal Value)
            m_Address3 = Value
        End Set
    End Property
    Public Property City() As Object
        Get
            City = m_City
        End Get
        Set(ByVal Value)
            m_City = Value
        End Set
    End Property
    Public Property County() As Object
        Get
            County = m_County
        End Get
        Set(ByVal Value)
            m_County = Value
        End Set
    End Property
    Public Property Postcode() As Object
        Get
            Postcode = m_Postcode
        End Get
        Set(ByVal Value)
            m_Postcode = Value
        End Set
    End Property
    Public Property Country() As Object
        Get
            Country = m_Country
        End Get
        Set(ByVal Value)
            m_Country = Value
        End Set
    End Property
    Public Property ItemTitle() As Object
        Get
            ItemTitle = m_ItemTitle
        End Get
        Set(ByVal Value)
            m_ItemTitle = Value
        End Set
    End Property

    Private WithEvents pdoc As New Printing.PrintDocument
    Private Labels() As LabelPrintType
    Private HasMorePages As Boolean = False
    Private labelindex As Integer = 0

    ''' <summary>
    ''' Copied onto the document's default margins by InitializePrinting; label positions come from
    ''' the paper size, not from these margins.
    ''' </summary>
    Public m_LeftMargin As Integer = 0
    Public m_RightMargin As Integer = 0
    Public m_TopMargin As Integer = 0
    Public m_BottomMargin As Integer = 0

    ''' <summary>
    ''' StartLabel picks the first cell on the first page, counted row by row from 0 at top left, so
    ''' 3 is the right cell of the second row; later pages start at cell 0.
    ''' </summary>
    Public Sub PrintLabel(ByVal LabelDetails() As LabelPrintType, ByVal StartLabel As Integer, ByVal PrintPreview As Boolean)
        ' Removing before adding keeps a single handler across repeated calls; a second one would
        ' draw every label twice per page.
        RemoveHandler pdoc.PrintPage, AddressOf pdoc_PrintLabel
        AddHandler pdoc.PrintPage, AddressOf pdoc_PrintLabel

        m_FirstLabel = StartLabel
        InitializePrinting()
        Labels = LabelDetails

        If PrintPreview Then
            ShowPrintPreview()
        Else
            pdoc.Print()
        End If

    End Sub
    ''' <summary>
    ''' Returns the top-left point of the address text for cell labelNum in page units. For labelNum
    ''' 3 on A4 it uses row 1 and column 1, so X = (4 + 99.1 + 3) × 3.90 ≈ 414 and Y = (10 + 67.7 +
    ''' 8) × 3.92 ≈ 336.
    ''' </summary>
    Private Function GetTextXandY(ByVal labelNum As Integer) As Point
        Dim LabelPosY As Integer
        Dim LabelPosX As Integer
        Dim Xpos As Point

        m_NumLabelsX = 2
        m_NumLabelsY = 4
        m_labelWidth = 99.1
        m_labelHeight = 67.7
        m_labelsX = 4
        m_labelsY = 10
        m_labelsXGap = 3
        m_labelsYGap = 0

        Dim PageX As Integer = pdoc.DefaultPageSettings.PaperSize.Width
        Dim PageY As Integer = pdoc.DefaultPageSettings.PaperSize.Height

        ' The 0.99 shrinks the whole layout by one percent toward the top-left corner.
        Dim xFactor As Single = (PageX / A4X) * 0.99
        Dim yFactor As Single = (PageY / A4Y) * 0.99

        m_xFactor = xFactor
        m_yfactor = yFactor

        ' Cells fill row by row: with two across, cell n sits in row n \ 2 and column n Mod 2.
        LabelPosY = labelNum \ m_NumLabelsX
        LabelPosX = labelNum Mod m_NumLabelsX

        Xpos.X = (m_labelsX * xFactor + (m_labelWidth * xFactor + m_labelsXGap * xFactor) * LabelPosX) + (m_labelTextXPad * xFactor)
        Xpos.Y = (m_labelsY * yFactor + (LabelPosY * m_labelHeight + m_labelsYGap) * yFactor) + (m_labelTextYPad * yFactor)

        Return Xpos

    End Function
    ''' <summary>
    ''' Same grid as GetTextXandY, but with a left offset of 2 instead of 4 and a vertical pad of 2
    ''' instead of m_labelTextYPad, so the item title sits above and slightly left of the address
    ''' text.
    ''' </summary>
    Private Function GetTitleXandY(ByVal labelNum As Integer) As Point
        Dim LabelPosY As Integer
        Dim LabelPosX As Integer
        Dim Xpos As Point

        m_NumLabelsX = 2
        m_NumLabelsY = 4
        m_labelWidth = 99.1
        m_labelHeight = 67.7

        m_labelsX = 2
        m_labelsY = 10
        m_labelsXGap = 3
        m_labelsYGap = 0

        Dim PageX As Integer = pdoc.DefaultPageSettings.PaperSize.Width
        Dim PageY As Integer = pdoc.DefaultPageSettings.PaperSize.Height

        Dim xFactor As Single = (PageX / A4X) * 0.99
        Dim yFactor As Single = (PageY / A4Y) * 0.99

        m_xFactor = xFactor
        m_yfactor = yFactor

        LabelPosY = labelNum \ m_NumLabelsX
        LabelPosX = labelNum Mod m_NumLabelsX

        Xpos.X = (m_labelsX * xFactor + (m_labelWidth * xFactor + m_labelsXGap * xFactor) * LabelPosX) + (m_labelTextXPad * xFactor)
        Xpos.Y = (m_labelsY * yFactor + (LabelPosY * m_labelHeight + m_labelsYGap) * yFactor) + (2 * yFactor)

        Return Xpos

    End Function
    ''' <summary>
    ''' Draws the outline of all eight cells using the same scaled layout as the text positions;
    ''' m_labelTextX and m_labelTextY end up holding the last cell's values.
    ''' </summary>
    Private Sub GetLabelDimensions(ByVal e As Printing.PrintPageEventArgs)
        m_NumLabelsX = 2
        m_NumLabelsY = 4
        m_labelWidth = 99.1
        m_labelHeight = 67.7

        m_labelsX = 2
        m_labelsY = 10
        m_labelsXGap = 3
        m_labelsYGap = 0

        Dim PageX As Integer = pdoc.DefaultPageSettings.PaperSize.Width
        Dim PageY As Integer = pdoc.DefaultPageSettings.PaperSize.Height

        Dim xFactor As Single = (PageX / A4X) * 0.99
        Dim yFactor As Single = (PageY / A4Y) * 0.99

        For ktr2 As Integer = 0 To m_NumLabelsY - 1
            For ktr1 As Integer = 0 To m_NumLabelsX - 1
                e.Graphics.DrawRectangle(New Pen(Color.Black), New Rectangle(CInt(m_labelsX * xFactor + (m_labelWidth * xFactor + m_labelsXGap * xFactor) * ktr1), CInt(m_labelsY * yFactor + ((ktr2 * m_labelHeight + m_labelsYGap)) * yFactor), CInt(m_labelWidth * xFactor), CInt(m_labelHeight * yFactor)))

                m_labelTextX = m_labelsX * xFactor + (m_labelWidth * xFactor + m_labelsXGap * xFactor) * ktr1 + (m_labelTextXPad * xFactor)
                m_labelTextY = m_labelsY * yFactor + ((ktr2 * m_labelHeight + m_labelsYGap) * yFactor) + (m_labelTextXPad * yFactor)
            Next ktr1
        Next ktr2


    End Sub
    ''' <summary>
    ''' Draws one page. Starting at entry labelindex and cell m_StartLabel, it prints each record's
    ''' address lines from the top down, then the footer and title, stopping at a page break or when
    ''' the loop ends.
    ''' </summary>
    Private Sub pdoc_PrintLabel(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim lblCount As Integer
        Dim labelNum As Integer

        Dim PageMarginX As Integer = e.MarginBounds.Left
        Dim PageMarginY As Integer = e.MarginBounds.Top
        ' Address lines use 20-point bold, dropping to 16-point for name, address and city values
        ' longer than 16 characters.
        Dim f As New Font("Arial", 20, FontStyle.Bold)
        Dim fsmall As New Font("Arial", 16, FontStyle.Bold)
        Dim LabelTextOffset As Point
        Dim LabelTitleOffset As Point

        labelNum = m_StartLabel

        For lblCount = labelindex To UBound(Labels) - 1
            LabelTextOffset = GetTextXandY(labelNum)
            LabelTitleOffset = GetTitleXandY(labelNum)

            ' The margin values read above are replaced by the cell's text origin; PageMarginY
            ' then moves down one font height for each line printed.
            PageMarginX = LabelTextOffset.X
            PageMarginY = LabelTextOffset.Y

            m_Name = Labels(lblCount).Name
            m_Address1 = Labels(lblCount).Address1
            m_Address2 = Labels(lblCount).Address2
            m_Address3 = Labels(lblCount).Address3
            m_City = Labels(lblCount).City
            m_County = Labels(lblCount).County
            m_Postcode = Labels(lblCount).Postcode
            m_Country = Labels(lblCount).Country
            m_ItemTitle = Labels(lblCount).ItemTitle

            ' With no third address line, Address2 is split at its last comma: "12 High St, Old
            ' Town" becomes Address2 "12 High St" and Address3 "Old Town".
            If m_Address3 = "" Then
                If InStr(m_Address2, ",") > 0 Then
                    m_Address3 = Mid(m_Address2, InStrRev(m_Address2, ",") + 1).Trim
                    m_Address2 = Mid(m_Address2, 1, InStrRev(m_Address2, ",") - 1).Trim
                End If
            End If
            '' Print Name on label
            If m_Name <> "" Then
                If m_Name.Length > 16 Then
                    e.Graphics.DrawString(m_Name & vbCrLf, fsmall, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += fsmall.Height
                Else
                    e.Graphics.DrawString(m_Name & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += f.Height
                End If
            End If

            '' Print Address1 on label
            If m_Address1 <> "" Then
                If m_Address1.Length > 16 Then
                    e.Graphics.DrawString(m_Address1 & vbCrLf, fsmall, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += fsmall.Height
                Else
                    e.Graphics.DrawString(m_Address1 & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += f.Height
                End If
            End If

            '' Print Address2 on label
            If m_Address2 <> "" Then
                If m_Address2.Length > 16 Then
                    e.Graphics.DrawString(m_Address2 & vbCrLf, fsmall, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += fsmall.Height
                Else
                    e.Graphics.DrawString(m_Address2 & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += f.Height
                End If
            End If

            '' Print Address3 on label
            If m_Address3 <> "" Then
                If m_Address3.Length > 16 Then
                    e.Graphics.DrawString(m_Address3 & vbCrLf, fsmall, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += fsmall.Height
                Else
                    e.Graphics.DrawString(m_Address3 & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += f.Height
                End If
            End If

            '' Print City on label
            If m_City <> "" Then
                If m_City.Length > 16 Then
                    e.Graphics.DrawString(m_City & vbCrLf, fsmall, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += fsmall.Height
                Else
                    e.Graphics.DrawString(m_City & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                    PageMarginY += f.Height
                End If
            End If

            ' County, postcode and country never switch to the smaller font, whatever their
            ' length; postcodes print upper-cased.
            If m_County <> "" Then
                e.Graphics.DrawString(m_County & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                PageMarginY += f.Height
            End If

            If m_Postcode <> "" Then
                e.Graphics.DrawString(m_Postcode.ToUpper & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                PageMarginY += f.Height
            End If

            ' Country is left off when it is empty or exactly "United Kingdom".
            If m_Country <> "" And m_Country <> "United Kingdom" Then
                e.Graphics.DrawString(m_Country & vbCrLf, f, Brushes.Black, PageMarginX, PageMarginY)
                PageMarginY += f.Height
            End If
            ''''' reset the top of the label

            PageMarginY = LabelTextOffset.Y + (m_labelHeight * m_yfactor) - (New Font("Arial", 12, FontStyle.Regular).Height) - (m_labelTextYPad * m_yfactor)

            ' The user, item and service line sits one 7-point font height above this sender line.
            e.Graphics.DrawString("Sender : " & gSenderAddress & vbCrLf, New Font("Arial", 10, FontStyle.Regular), Brushes.Gray, PageMarginX, PageMarginY)
            e.Graphics.DrawString(Labels(lblCount).eBayUser & " : " & Labels(lblCount).ItemID & " : " & Labels(lblCount).ShippingService, New Font("Arial", 7, FontStyle.Regular), Brushes.LightBlue, PageMarginX, PageMarginY - (New Font("Arial", 7, FontStyle.Regular).Height))

            '' Print Item Title on  label
            If m_ItemTitle <> "" Then
                ' The title goes at GetTitleXandY's point near the cell top, whatever number of
                ' address lines printed.
                Dim fItemTitle As New Font("Arial", 7, FontStyle.Regular)
                e.Graphics.DrawString(m_ItemTitle & vbCrLf, fItemTitle, Brushes.Gray, LabelTitleOffset.X, LabelTitleOffset.Y)
            End If

            labelNum = labelNum + 1
            ' Page break: after the eighth cell, if entries remain before the loop's end, the
            ' handler saves the next index, starts the next page at cell 0 and returns with
            ' HasMorePages set, so PrintDocument raises PrintPage again.
            If labelNum = (m_NumLabelsX * m_NumLabelsY) And lblCount < (UBound(Labels) - 1) Then
                HasMorePages = True
                e.HasMorePages = HasMorePages
                labelNum = 0
                labelindex = lblCount + 1
                m_StartLabel = 0
                Exit Sub
            End If
        Next

        e.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Each print run, a preview or a print from the preview included, starts again at the first
    ''' entry in the cell given to PrintLabel.
    ''' </summary>
    Private Sub pdoc_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles pdoc.BeginPrint
        labelindex = 0
        m_StartLabel = m_FirstLabel
    End Sub
    Private Sub InitializePrinting()
        ' With no LabelPrinterName, the current printer is kept by assigning its own name back.
        If LabelPrinterName = "" Then
            pdoc.PrinterSettings.PrinterName = pdoc.PrinterSettings.PrinterName
        Else
            pdoc.PrinterSettings.PrinterName = LabelPrinterName
        End If
        pdoc.DefaultPageSettings.Margins.Left = m_LeftMargin
        pdoc.DefaultPageSettings.Margins.Right = m_RightMargin
        pdoc.DefaultPageSettings.Margins.Top = m_TopMargin
        pdoc.DefaultPageSettings.Margins.Bottom = m_BottomMargin

        ' StandardPrintController prints without the progress dialog that the default controller
        ' shows.
        pdoc.PrintController = New Printing.StandardPrintController()
    End Sub
    ''' <summary>
    ''' The preview renders through the same pdoc, so pdoc_BeginPrint and pdoc_PrintLabel run for
    ''' the preview and again if the user prints from it; any exception shows a fixed error box.
    ''' </summary>
    Private Sub ShowPrintPreview()
        Dim ppd As New PrintPreviewDialog()
        Try
            ppd.Document = pdoc
            ppd.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
