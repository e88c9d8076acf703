' Stand-in for the report engine DataDynamics.ActiveReports (ActiveReport, its sections, controls,
' fields and enums), only as far as rptHacyuFish uses it. The layout comes from an embedded rpx of
' this stand-in's own plain XML format (units: inches):
'   <ActiveReportsLayout><Sections>
'     <Section Type="PageHeader" Name="PageHeader" Height="0.6">
'       <Control Type="TextBox" Name="txtX" Left="0" Top="0" Width="1" Height="0.2" DataField="X"
'                OutputFormat="#,##0" Align="Right" FontSize="9" Visible="False"
'                SummaryType="SubTotal" SummaryRunning="Group" SummaryGroup="GroupHeader5" Text=".." />
'   ...</Sections></ActiveReportsLayout>
' Type is a section or control class name (Label, TextBox, Line, Shape). A Line runs from
' (Left, Top) to (Left + Width, Top + Height); a Shape is a rectangle.
' Run() lays the report out twice: the first pass only counts the pages of each group, so a
' PageCount summary holds its number before the header's BeforePrint; the second pass draws the
' pages (A4 portrait, 96 dpi) into Document.Pages. The report's events run in both passes.
' Headers repeated on a continuation page (RepeatStyle) raise their events again.
Namespace DataDynamics.ActiveReports

    Public Enum GroupKeepTogether
        None
        FirstDetail
    End Enum

    Public Enum NewPage
        None
        Before
        After
    End Enum

    Public Enum RepeatStyle
        None
        All
        OnPageIncludeNoDetail
    End Enum

    Public Enum SummaryRunning
        None
        Group
    End Enum

    Public Enum SummaryType
        None
        SubTotal
        PageCount
    End Enum

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Field)

        Public Overloads Sub Add(ByVal strName As String)
            Add(New Field With {.Name = strName})
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal item As Field) As String
            Return item.Name
        End Function
    End Class

    Public Class SectionCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Section)

        Protected Overrides Function GetKeyForItem(ByVal item As Section) As String
            Return item.Name
        End Function
    End Class

    Public Class ARControl
        Public Property Name As String
        Public Property Location As PointF
        Public Property Size As SizeF
        Public Property Visible As Boolean = True
        Friend msngFontSize As Single = 9
        Friend mstrAlign As String = ""
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
    End Class

    Public Class TextBox
        Inherits ARControl
        Private mobjValue As Object
        Private mstrText As String = ""

        Public Property DataField As String = ""
        Public Property OutputFormat As String = ""
        Public Property MultiLine As Boolean
        Public Property SummaryGroup As String = ""
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        Friend mdecSum As Decimal

        Public Property Text As String
            Get
                Return mstrText
            End Get
            Set(ByVal value As String)
                mstrText = value
                mobjValue = value
            End Set
        End Property

        ''' <summary>Setting the value sets the text, formatted by OutputFormat.</summary>
        Public Property Value As Object
            Get
                Return mobjValue
            End Get
            Set(ByVal value As Object)
                mobjValue = value
                If value Is Nothing OrElse IsDBNull(value) Then
                    mstrText = ""
                ElseIf OutputFormat <> "" Then
                    mstrText = Format(value, OutputFormat)
                Else
                    mstrText = value.ToString
                End If
            End Set
        End Property
    End Class

    Public Class Line
        Inherits ARControl
    End Class

    Public Class Shape
        Inherits ARControl
    End Class

    Public Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property NewPage As NewPage
        Public ReadOnly Property Controls As New List(Of ARControl)

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler
        Public Event AfterPrint As EventHandler

        Friend Sub subRaise(ByVal intEvent As Integer)
            Select Case intEvent
                Case 0 : RaiseEvent Format(Me, EventArgs.Empty)
                Case 1 : RaiseEvent BeforePrint(Me, EventArgs.Empty)
                Case 2 : RaiseEvent AfterPrint(Me, EventArgs.Empty)
            End Select
        End Sub
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String = ""
        ''' <summary>
        ''' GroupKeepTogether and KeepTogether are never read in this stub. subOpenGroups keeps
        ''' every header with its first detail whatever they say, whereas in ActiveReports that
        ''' happens only when GroupKeepTogether asks for it.
        ''' </summary>
        Public Property GroupKeepTogether As GroupKeepTogether
        Public Property KeepTogether As Boolean
        Public Property RepeatStyle As RepeatStyle
        Friend mobjKey As Object        ' key of the open group
        Friend mintNo As Integer        ' number of the open group within the pass (0 = first)
        Friend mintFirst As Integer     ' page where the open group began
        Friend mlstPages As New List(Of Integer)   ' pages of each group, counted by the first pass
    End Class

    Public Class Detail
        Inherits Section
        ''' <summary>
        ''' CanGrow is never read here, so a detail always takes exactly its Height. In
        ''' ActiveReports, a section that can grow is lengthened to fit controls whose text needs
        ''' more room.
        ''' </summary>
        Public Property CanGrow As Boolean = True
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class ActiveReport
        ''' <summary>
        ''' The page is fixed here to A4 portrait with a 0.4-inch margin on every side.
        ''' ActiveReports instead takes page size and margins from the report's PageSettings.
        ''' </summary>
        Private Const cPageW As Single = 8.27F      ' A4 portrait, inches
        Private Const cPageH As Single = 11.69F
        Private Const cMargin As Single = 0.4F
        Private Const cDpi As Single = 96
        ''' <summary>
        ''' Every Label and TextBox is drawn in this one font family, and only the size comes from
        ''' the layout. In ActiveReports, each of these controls carries its own Font.
        ''' </summary>
        Private Const cFont As String = "MS Gothic"

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean = True
        End Class
        Public Delegate Sub FetchEventHandler(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler

        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property Document As New Global.DataDynamics.ActiveReports.Document.Document

        Private mlstHeaders As New List(Of GroupHeader)
        Private mlstFooters As New List(Of GroupFooter)
        Private mblnDraw As Boolean         ' second pass: draw the pages
        Private mintPage As Integer         ' current page
        Private msngY As Single             ' next section's top, inches from the top margin
        Private mblnBody As Boolean         ' a detail or group footer is on the current page
        Private mblnBreak As Boolean        ' NewPage.After is pending
        Private mintOpen As Integer         ' number of open group levels
        Private mgrpPage As Graphics

        ''' <summary>Reads the rpx embedded as strName in objType's assembly.</summary>
        Public Sub LoadLayout(ByVal objType As Type, ByVal strName As String)
            Dim xmlDoc As New System.Xml.XmlDocument
            Using stmRpx As Stream = objType.Assembly.GetManifestResourceStream(strName)
                xmlDoc.Load(stmRpx)
            End Using
            Dim asmAR As Reflection.Assembly = GetType(Section).Assembly
            For Each xmlSec As System.Xml.XmlElement In xmlDoc.SelectNodes("/ActiveReportsLayout/Sections/Section")
                Dim objSec As Section = Activator.CreateInstance(asmAR.GetType("DataDynamics.ActiveReports." & xmlSec.GetAttribute("Type")))
                objSec.Name = xmlSec.GetAttribute("Name")
                objSec.Height = Val(xmlSec.GetAttribute("Height"))
                For Each xmlCtl As System.Xml.XmlElement In xmlSec.SelectNodes("Control")
                    Dim objCtl As ARControl = Activator.CreateInstance(asmAR.GetType("DataDynamics.ActiveReports." & xmlCtl.GetAttribute("Type")))
                    With objCtl
                        .Name = xmlCtl.GetAttribute("Name")
                        .Location = New PointF(Val(xmlCtl.GetAttribute("Left")), Val(xmlCtl.GetAttribute("Top")))
                        .Size = New SizeF(Val(xmlCtl.GetAttribute("Width")), Val(xmlCtl.GetAttribute("Height")))
                        .Visible = (xmlCtl.GetAttribute("Visible") <> "False")
                        .mstrAlign = xmlCtl.GetAttribute("Align")
                        If xmlCtl.HasAttribute("FontSize") Then .msngFontSize = Val(xmlCtl.GetAttribute("FontSize"))
                    End With
                    If TypeOf objCtl Is Label Then CType(objCtl, Label).Text = xmlCtl.GetAttribute("Text")
                    If TypeOf objCtl Is TextBox Then
                        With CType(objCtl, TextBox)
                            .Text = xmlCtl.GetAttribute("Text")
                            .DataField = xmlCtl.GetAttribute("DataField")
                            .OutputFormat = xmlCtl.GetAttribute("OutputFormat")
                            .SummaryGroup = xmlCtl.GetAttribute("SummaryGroup")
                            If xmlCtl.HasAttribute("SummaryType") Then .SummaryType = [Enum].Parse(GetType(SummaryType), xmlCtl.GetAttribute("SummaryType"))
                            If xmlCtl.HasAttribute("SummaryRunning") Then .SummaryRunning = [Enum].Parse(GetType(SummaryRunning), xmlCtl.GetAttribute("SummaryRunning"))
                        End With
                    End If
                    objSec.Controls.Add(objCtl)
                Next
                Sections.Add(objSec)
                If TypeOf objSec Is GroupHeader Then mlstHeaders.Add(objSec)
                If TypeOf objSec Is GroupFooter Then mlstFooters.Insert(0, objSec)  ' paired with mlstHeaders by index
            Next
        End Sub

        ''' <summary>Fetches all rows, then lays the report out twice (count, then draw).</summary>
        Public Sub Run()
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            ' All rows are fetched before any section is laid out, so the FetchData handler runs
            ' to the end before the first Format event. ActiveReports instead raises FetchData
            ' record by record, interleaved with printing.
            Dim lstRows As New List(Of Object())
            Do
                Dim eArgs As New FetchEventArgs
                RaiseEvent FetchData(Me, eArgs)
                If eArgs.EOF Then Exit Do
                Dim objRow(Fields.Count - 1) As Object
                For i As Integer = 0 To Fields.Count - 1
                    objRow(i) = Fields(i).Value
                Next
                lstRows.Add(objRow)
            Loop
            subLayout(lstRows, False)
            subLayout(lstRows, True)
        End Sub

        Private Sub subLayout(ByVal lstRows As List(Of Object()), ByVal blnDraw As Boolean)
            mblnDraw = blnDraw
            mintPage = 0
            mintOpen = 0
            Document.Pages.Clear()
            For Each objHead As GroupHeader In mlstHeaders
                objHead.mintNo = -1
            Next
            subNewPage()
            subPrint(fncSection(GetType(ReportHeader)))
            For Each objRow As Object() In lstRows
                ' the outermost group whose key changes with this row
                Dim intLevel As Integer = mintOpen
                For i As Integer = 0 To mintOpen - 1
                    If Not Equals(mlstHeaders(i).mobjKey, objRow(Fields.IndexOf(Fields(mlstHeaders(i).DataField)))) Then
                        intLevel = i
                        Exit For
                    End If
                Next
                subCloseGroups(intLevel)
                For i As Integer = 0 To Fields.Count - 1
                    Fields(i).Value = objRow(i)
                Next
                subOpenGroups(intLevel)
                For Each objText As TextBox In fncTextBoxes()
                    If objText.SummaryType = SummaryType.SubTotal Then objText.mdecSum += CDec(Fields(objText.DataField).Value)
                Next
                subPrint(fncSection(GetType(Detail)))
            Next
            subCloseGroups(0)
            subPrint(fncSection(GetType(ReportFooter)))
            subEndPage()
        End Sub

        ''' <summary>Starts the groups from intLevel inward; their headers stay with the first detail.</summary>
        Private Sub subOpenGroups(ByVal intLevel As Integer)
            Dim sngHeight As Single = fncSection(GetType(Detail)).Height
            Dim blnBefore As Boolean = False
            For i As Integer = intLevel To mlstHeaders.Count - 1
                sngHeight += mlstHeaders(i).Height
                blnBefore = blnBefore OrElse mlstHeaders(i).NewPage = NewPage.Before
            Next
            If mblnBody AndAlso (blnBefore OrElse msngY + sngHeight > fncBottom()) Then subNewPage()
            For i As Integer = intLevel To mlstHeaders.Count - 1
                Dim objHead As GroupHeader = mlstHeaders(i)
                objHead.mobjKey = Fields(objHead.DataField).Value
                objHead.mintNo += 1
                For Each objText As TextBox In fncTextBoxes()
                    If objText.SummaryGroup = objHead.Name Then objText.mdecSum = 0
                Next
                subPrint(objHead)
                mintOpen = i + 1
            Next
        End Sub

        ''' <summary>Ends the open groups from the innermost out to intLevel, printing their footers.</summary>
        Private Sub subCloseGroups(ByVal intLevel As Integer)
            For i As Integer = mintOpen - 1 To intLevel Step -1
                If i < mlstFooters.Count Then subPrint(mlstFooters(i))
                With mlstHeaders(i)
                    If Not mblnDraw Then .mlstPages.Add(mintPage - .mintFirst + 1)
                End With
                mintOpen = i
            Next
        End Sub

        Private Sub subNewPage()
            If 0 < mintPage Then subEndPage()
            mintPage += 1
            msngY = 0
            mblnBody = False
            mblnBreak = False
            If mblnDraw Then
                Dim bmpPage As New Bitmap(CInt(cPageW * cDpi), CInt(cPageH * cDpi))
                bmpPage.SetResolution(cDpi, cDpi)
                Document.Pages.Add(bmpPage)
                mgrpPage = Graphics.FromImage(bmpPage)
                mgrpPage.Clear(Color.White)
            End If
            subPrint(fncSection(GetType(PageHeader)))
            For i As Integer = 0 To mintOpen - 1
                If mlstHeaders(i).RepeatStyle <> RepeatStyle.None Then subPrint(mlstHeaders(i), True)
            Next
        End Sub

        Private Sub subEndPage()
            mblnBreak = False
            msngY = fncBottom()
            subPrint(fncSection(GetType(PageFooter)))
            If mgrpPage IsNot Nothing Then mgrpPage.Dispose()
            mgrpPage = Nothing
        End Sub

        ''' <summary>Prints a section at msngY: binds fields, raises its events, breaks the page as
        ''' NewPage and the space left say (not for a repeated header), fills summaries, draws it.</summary>
        Private Sub subPrint(ByVal objSec As Section, Optional ByVal blnRepeat As Boolean = False)
            If objSec Is Nothing Then Exit Sub
            Dim blnFlow As Boolean = Not blnRepeat AndAlso Not TypeOf objSec Is PageHeader AndAlso Not TypeOf objSec Is PageFooter
            If blnFlow AndAlso mblnBreak AndAlso 0 < objSec.Height Then subNewPage()
            For Each objText As TextBox In fncTextBoxes(objSec)
                If objText.DataField <> "" AndAlso objText.SummaryType = SummaryType.None Then objText.Value = Fields(objText.DataField).Value
            Next
            objSec.subRaise(0)
            If Not blnRepeat Then
                If blnFlow AndAlso mblnBody AndAlso (objSec.NewPage = NewPage.Before OrElse fncBottom() < msngY + objSec.Height) Then subNewPage()
                If TypeOf objSec Is GroupHeader Then CType(objSec, GroupHeader).mintFirst = mintPage
            End If
            For Each objText As TextBox In fncTextBoxes(objSec)
                Select Case objText.SummaryType
                    Case SummaryType.SubTotal
                        objText.Value = objText.mdecSum
                    Case SummaryType.PageCount
                        Dim objHead As GroupHeader = Sections(objText.SummaryGroup)
                        If objText.SummaryRunning = SummaryRunning.None AndAlso objHead.mintNo < objHead.mlstPages.Count Then
                            objText.Value = objHead.mlstPages(objHead.mintNo)
                        Else
                            objText.Value = mintPage - objHead.mintFirst + 1
                        End If
                End Select
            Next
            objSec.subRaise(1)
            If mblnDraw Then subDraw(objSec)
            msngY += objSec.Height
            objSec.subRaise(2)
            If Not blnRepeat Then
                If TypeOf objSec Is Detail OrElse TypeOf objSec Is GroupFooter Then mblnBody = True
                If objSec.NewPage = NewPage.After Then mblnBreak = True
            End If
        End Sub

        Private Sub subDraw(ByVal objSec As Section)
            Using penLine As New Pen(Color.Black, 1)
                For Each objCtl As ARControl In objSec.Controls
                    If Not objCtl.Visible Then Continue For
                    Dim rctCtl As New RectangleF((cMargin + objCtl.Location.X) * cDpi, (cMargin + msngY + objCtl.Location.Y) * cDpi, objCtl.Size.Width * cDpi, objCtl.Size.Height * cDpi)
                    If TypeOf objCtl Is Line Then
                        mgrpPage.DrawLine(penLine, rctCtl.Left, rctCtl.Top, rctCtl.Right, rctCtl.Bottom)
                    ElseIf TypeOf objCtl Is Shape Then
                        mgrpPage.DrawRectangle(penLine, rctCtl.X, rctCtl.Y, rctCtl.Width, rctCtl.Height)
                    Else
                        Dim strText As String = If(TypeOf objCtl Is TextBox, CType(objCtl, TextBox).Text, CType(objCtl, Label).Text)
                        Using fntCtl As New Font(cFont, objCtl.msngFontSize, FontStyle.Regular, GraphicsUnit.Point), _
                              sfmCtl As New StringFormat
                            sfmCtl.LineAlignment = StringAlignment.Center
                            If objCtl.mstrAlign = "Right" Then sfmCtl.Alignment = StringAlignment.Far
                            If objCtl.mstrAlign = "Center" Then sfmCtl.Alignment = StringAlignment.Center
                            If Not (TypeOf objCtl Is TextBox AndAlso CType(objCtl, TextBox).MultiLine) Then sfmCtl.FormatFlags = StringFormatFlags.NoWrap
                            mgrpPage.DrawString(strText, fntCtl, Brushes.Black, rctCtl, sfmCtl)
                        End Using
                    End If
                Next
            End Using
        End Sub

        Private Function fncSection(ByVal objType As Type) As Section
            For Each objSec As Section In Sections
                If objSec.GetType Is objType Then Return objSec
            Next
            Return Nothing
        End Function

        ''' <summary>The text boxes of objSec, or of all sections.</summary>
        Private Function fncTextBoxes(Optional ByVal objSec As Section = Nothing) As List(Of TextBox)
            Dim lstText As New List(Of TextBox)
            For Each objEach As Section In Sections
                If objSec IsNot Nothing AndAlso objEach IsNot objSec Then Continue For
                For Each objCtl As ARControl In objEach.Controls
                    If TypeOf objCtl Is TextBox Then lstText.Add(objCtl)
                Next
            Next
            Return lstText
        End Function

        ''' <summary>Bottom of the body area (above the page footer), inches from the top margin.</summary>
        Private Function fncBottom() As Single
            Dim objFoot As Section = fncSection(GetType(PageFooter))
            Return cPageH - 2 * cMargin - If(objFoot Is Nothing, 0, objFoot.Height)
        End Function
    End Class

End Namespace
