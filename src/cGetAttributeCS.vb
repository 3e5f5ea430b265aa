''' <summary>
''' Fetches the characteristics-set text for the current site, either as a zipped blob from a web
''' service or through the eBay SDK's GetAttributesCS call. It turns the returned XML into local
''' tables by scanning strings, not by using an XML parser. GetAttributeCSWriteDB drives the work:
''' it downloads the text, empties five Cats tables, then walks each characteristics set and each
''' attribute inside it, writing set, attribute, value and dependency rows through cDatabase. For
''' each set, ProcessPresentation first rebuilds three parallel arrays from the set's presentation
''' rows, and GetOrder and GetOrderInRow look attributes up in them. The small helpers each read an
''' id, an attribute value or CDATA text from the front of the working string, or cut one element
''' off it.
''' </summary>
Public Class cGetAttributeCS
    ''' <summary>
    ''' Supplies the site for the web-service request, the SDK call and the intSiteId column of
    ''' every row written.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Presentation ids, one per widget, in the order ProcessPresentation meets them across all
    ''' rows. The array always has one spare trailing slot, so UBound is one past the last real
    ''' entry.
    ''' </summary>
    Private AttOrder() As Long
    ''' <summary>
    ''' Parallel to AttOrder: 1 for textfield, 2 for dropdown, 3 for checkbox and 4 for any other
    ''' input type.
    ''' </summary>
    Private AttTypes() As Integer
    ''' <summary>
    ''' Parallel to AttOrder: the zero-based position of the widget within its row.
    ''' </summary>
    Private OrderInRow() As Integer

    Public Function GetAttributeCSFromWS() As String
        Dim OutString As String = ""
        Dim AUWS As New DalriRaWS.Service1
        ' The blob is looked up by the name "AttributeCS" and the current site. A Nothing result
        ' leaves OutString empty, so callers see "" rather than an exception.
        Dim Blob() As Byte = AUWS.GetConfigFile("AttributeCS", Context.Site, 0)

        If Not (Blob Is Nothing) Then
            Dim Zip As New cZipUnzip
            OutString = Zip.UnzipBinary(Blob, "AttributeCS")
        End If

        Return OutString
    End Function

    ''' <summary>
    ''' AttVersion and AttSets are optional filters, and an empty string skips each one. AttSets is
    ''' a comma-separated list, so "12,34" adds 12 and 34 to the request. Any failure, including a
    ''' non-numeric set id, is reported through MsgBox2 and the function returns "".
    ''' </summary>
    Public Function GetAttributeCS(ByVal AttVersion As String, ByVal AttSets As String) As String
        Dim ReturnString As String = ""
        Try

            Dim attrcs As New eBay.Service.Call.GetAttributesCSCall(Context)

            attrcs.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
            If AttVersion.Length > 0 Then attrcs.AttributeVersion = AttVersion
            If AttSets.Length > 0 Then
                attrcs.AttributeSetIDList = New eBay.Service.Core.Soap.Int32Collection
                For Each AS1 As String In AttSets.Split(",")
                    attrcs.AttributeSetIDList.Add(Convert.ToInt32(AS1))
                Next
            End If
            Dim CSOutput As String = attrcs.GetAttributesCS()

            ' In Visual Basic a backslash is not an escape, so this replaces the literal
            ' two-character text \n with the literal text \r\n, not line breaks.
            ReturnString = CSOutput.Replace("\n", "\r\n")

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cGetAttributeCS.GetAttributeCS", MsgBox2.MsgType.APIError)
        End Try

        Return ReturnString
    End Function

    ''' <summary>
    ''' Builds AttOrder, AttTypes and OrderInRow for one characteristics set. Each &lt;/Widget&gt;
    ''' inside a &lt;Row&gt; becomes one entry. For example, rows with widget ids 10, 11 and then 12
    ''' give AttOrder 10,11,12 and OrderInRow 0,1,0.
    ''' </summary>
    Private Sub ProcessPresentation(ByVal Pres As String)
        ' Get the values from the presentation instructions
        ' The order in which the attributes are located is used to write the 
        ' attribute order into the database
        ReDim AttOrder(0)
        ReDim AttTypes(0)
        ReDim OrderInRow(0)

        ' Keeps only the text up to the first closing presentation tag, so the Row and Widget
        ' searches below never reach the attribute list that follows it.
        Pres = Mid(Pres, 1, InStr(Pres, "</PresentationInstruction>") + "</PresentationInstruction>".Length)

        Dim oCount As Integer = 0
        Dim oValue As Integer = 0
        Pres = Mid(Pres, InStr(Pres, "<Row>"))
        Dim OrigPres As String = Pres
        Dim CurrentRow As String

        Do Until InStr(Pres, "</Row>") = 0
            ' Takes the row through its </Row> tag plus one more character; the next line advances
            ' Pres past that same character.
            CurrentRow = Mid(Pres, 1, InStr(Pres, "</Row>") + "</Row>".Length + 1)
            Pres = Mid(Pres, InStr(Pres, "</Row>") + "</Row>".Length + 1)

            oValue = 0
            Dim IAttType As String
            Do Until InStr(CurrentRow, "</Widget>") = 0

                ' Growing to oCount+1 keeps one spare slot beyond the entry written below, which
                ' is why the lookups stop at UBound - 1.
                ReDim Preserve AttOrder(oCount + 1)
                ReDim Preserve AttTypes(oCount + 1)
                ReDim Preserve OrderInRow(oCount + 1)

                ' GetPresId reads the first id= still left in the row, which is the current
                ' widget's id because earlier widgets were cut off at the bottom of this loop.
                AttOrder(oCount) = GetPresId(CurrentRow)
                OrderInRow(oCount) = oValue
                ' Put the Attribute type in the array
                If InStr(CurrentRow, "<Input type=") > 0 Then
                    IAttType = Mid(CurrentRow, InStr(CurrentRow, "<Input type="))
                    ' Skips the tag and its opening quote. For "<Input type='dropdown'/>" this
                    ' leaves "dropdown'/>", and the cut below keeps 10 - 2 = 8 characters,
                    ' "dropdown".
                    IAttType = Mid(IAttType, "<Input type=".Length + 2)
                    If InStr(IAttType, "/>") > 0 Then
                        IAttType = Mid(IAttType, 1, InStr(IAttType, "/>") - 2)
                    Else
                        IAttType = Mid(IAttType, 1, InStr(IAttType, ">") - 2)
                    End If
                ElseIf InStr(CurrentRow, "<Input ") > 0 Then ' handle new style presentation
                    IAttType = Mid(CurrentRow, InStr(CurrentRow, "<Input"))
                    ' Newer markup may put other attributes before type=. The +6 skips "type=" and
                    ' the quote. When there is no "/>", trimming 4 before "/Input>" drops the
                    ' closing quote, the ">" and the "<", so "dropdown'></Input>" also yields
                    ' "dropdown".
                    IAttType = Mid(IAttType, InStr(IAttType, "type=") + 6)
                    If InStr(IAttType, "/>") > 0 Then
                        IAttType = Mid(IAttType, 1, InStr(IAttType, "/>") - 2)
                    Else
                        IAttType = Mid(IAttType, 1, InStr(IAttType, "/Input>") - 4)
                    End If
                Else
                    CurrentRow = CurrentRow
                End If

                Dim OutAtt As Integer
                If IAttType = "dropdown" Then
                    OutAtt = 2
                ElseIf IAttType = "checkbox" Then
                    OutAtt = 3
                ElseIf IAttType = "textfield" Then
                    OutAtt = 1
                Else
                    OutAtt = 4
                End If

                AttTypes(oCount) = OutAtt

                ' Cuts the row past this widget so that the next pass reads the following widget's
                ' id and input.
                CurrentRow = Mid(CurrentRow, InStr(CurrentRow, "</Widget>") + "</Widget>".Length)
                oCount += 1
                oValue += 1
            Loop
        Loop
    End Sub

    ''' <summary>
    ''' Returns the widget's overall position across all rows, or -1 when the id is absent. After a
    ''' reset to a single slot, the loop runs from 0 to -1 and never matches.
    ''' </summary>
    Private Function GetOrder(ByVal attid As Long)
        Dim i As Integer = 1
        Dim strtype As Integer = -1

        For i = 0 To UBound(AttOrder) - 1
            If AttOrder(i) = attid Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same search as GetOrder, but returns the position within the row instead; with the example
    ''' above, id 12 gives 0.
    ''' </summary>
    Private Function GetOrderInRow(ByVal attid As Long)
        Dim i As Integer = 1
        Dim strtype As Integer = -1

        For i = 0 To UBound(AttOrder) - 1
            If AttOrder(i) = attid Then
                Return OrderInRow(i)
            End If
        Next
        Return -1
    End Function

    Public Function GetAttributeCSWriteDB() As Boolean
        System.Threading.Thread.Sleep(500)
        ' No version or set filter is applied, so every characteristics set for the site is
        ' fetched.
        Dim AttributeCS As String = GetAttributeCS("", "")

        ' Only an empty download returns False with the tables untouched; past this point the five
        ' tables are emptied before any parsing begins.
        If AttributeCS = "" Then Return False

        Dim sBlob As String = AttributeCS

        ' Delete the old values
        [Global].cnn.Execute("DELETE * from CatsAttributes")
        [Global].cnn.Execute("DELETE * from CatsAttributeValues")
        [Global].cnn.Execute("DELETE * from CatsCharacteristicsSet")
        [Global].cnn.Execute("DELETE * from CatsDependencies")
        [Global].cnn.Execute("DELETE * from CatsDependencyValues")

        Dim sTest As String

        Dim sOut As Long

        Dim sComp1 As String = "</AttributeSet>"
        Dim sBlob2 As String

        sBlob2 = AttributeCS
        sComp1 = "</CharacteristicsSet>"
        ' This local Long hides the AttOrder array field, which is why the reset below has to
        ' write Me.AttOrder.
        Dim AttOrder As Long
        Dim ID As Long

        Dim RecordsAffected As Integer
        Dim luCharSetId As Long, luAttributeIDx As Integer, luChildAttrId As Long
        Dim sMsg As String, sStringValue As String, sRuleName As String
        Dim index As Integer
        Dim lxValues As Integer, DepType As Integer, MyID As Long
        Dim LabelVisible As Boolean
        Dim lgParent As Long, ixInput As Integer
        Dim ix As Integer, ix2 As Integer
        Dim HasAttributes As Boolean

        Do Until InStr(sBlob2, sComp1) = 0
            ' Each pass takes one whole characteristics set, through its closing tag plus one
            ' character, and the line after next drops it from sBlob2.
            sTest = Mid(sBlob2, 1, InStr(sBlob2, sComp1) + sComp1.Length)
            ' Starts the set after the <Characteristics> tag and the single character following
            ' it.
            If InStr(sTest, "<Characteristics>") > 0 Then sTest = Mid(sTest, InStr(sTest, "<Characteristics>") + "<Characteristics>".Length + 1)
            sBlob2 = Mid(sBlob2, InStr(sBlob2, sComp1) + sComp1.Length + 1)
            ' With CR and LF removed, later position-1 checks such as InStr(sTest, "<Type>") = 1
            ' are not thrown off by line breaks between elements.
            sTest = Replace(sTest, vbLf, "")
            sTest = Replace(sTest, vbCr, "")
            MyID = GetId(sTest)
            If MyID = 3819 Then
                MyID = MyID
            End If
            AttOrder = MyID
            luCharSetId = MyID
            ID = MyID
            ' The set's order attribute, or -999 when the first tag has none.
            sOut = GetValue(sTest, "order")

            Dim DomainName As String = GetText(sTest)

            Dim db As New cDatabase

            db.UpdateInit()
            db.UpdateAdd("CharSetId", AttOrder)
            db.UpdateAdd("AttrOrder", sOut)
            db.UpdateAdd("DomainName", DomainName)
            db.UpdateAdd("intSiteId", CInt(Context.Site))
            ' One CatsCharacteristicsSet row per set: its id, order, first CDATA text as
            ' DomainName, and site.
            RecordsAffected = db.CreateWrite("CatsCharacteristicsSet", "").RecordsAffected

            sTest = Mid(sTest, InStr(sTest, "</DomainName>") + "</DomainName>".Length)

            If InStr(sTest, "<PromoTop>") = 1 Then
                TrimString(sTest, "PromoTop")
            End If

            If InStr(sTest, "<PresentationInstruction>") = 1 Then
                ProcessPresentation(sTest)
                sTest = Mid(sTest, InStr(sTest, "</PresentationInstruction>") + "</PresentationInstruction>".Length)
            Else
                ' A set without presentation rows gets single-slot arrays, so GetOrder and
                ' GetOrderInRow return -1 for all of its attributes.
                ReDim Me.AttOrder(0)
                ReDim AttTypes(0)
                ReDim OrderInRow(0)
            End If

            ' Jump to the attribute list
            If InStr(sTest, "<CharacteristicsList") = 1 Then
                sTest = Mid(sTest, InStr(sTest, "<Attribute"))
            End If

            ' Each pass handles one attribute element. The loop stops as soon as the text no
            ' longer begins with "<Attribute".
            Do Until InStr(sTest, "<Attribute") <> 1
                '* get the attribute value
                ID = GetId(sTest)
                LabelVisible = GetValue(sTest, "labelvisible")
                Dim lgCheckValue As Long = GetValue(sTest, "parentAttrId")
                ' When parentAttrId is absent, the attribute has no parent and its values are
                ' stored with ParentID 0.
                lgParent = 0
                If lgCheckValue > -999 Then
                    lgParent = lgCheckValue
                End If

                db.UpdateInit()
                ' IsRequired counts only when it appears inside the opening tag, that is before
                ' the first ">".
                ixInput = InStr(sTest, "IsRequired='true'")
                If ixInput > 0 And InStr(sTest, ">") > ixInput Then
                    db.UpdateAdd("IsRequired", True)
                End If
                ' From here the record for CatsAttributes collects fields element by element until
                ' it is written.
                sTest = Mid(sTest, InStr(sTest, ">") + 1)
                db.UpdateAdd("CharSetID", luCharSetId)
                HasAttributes = False
                ix2 = GetOrderInRow(ID)
                ix = GetOrder(ID)
                sMsg = ""

                ' Runs until the closing attribute tag sits at position 1, or is missing. Each
                ' branch removes one child element from the front of sTest.
                While InStr(sTest, "</Attribute") > 1
                    If InStr(sTest, "<Type>") = 1 Then
                        Dim lgAType As Integer = GetText(sTest)
                        db.UpdateAdd("AttributeType", GetText(sTest))
                        TrimString(sTest, "Type")
                    ElseIf InStr(sTest, "<MessageRight>") = 1 Then
                        TrimString(sTest, "MessageRight")
                    ElseIf InStr(sTest, "<MessageBottom>") = 1 Then
                        sMsg = GetText(sTest)
                        TrimString(sTest, "MessageBottom")
                        db.UpdateAdd("Message", sMsg)
                    ElseIf InStr(sTest, "<MessageTop>") = 1 Then
                        TrimString(sTest, "MessageTop")
                    ElseIf InStr(sTest, "</Initial>") = 1 Then
                        TrimString(sTest, "Initial")
                    ElseIf InStr(sTest, "<Initial>") = 1 Then
                        TrimString(sTest, "Initial")
                    ElseIf InStr(sTest, "</HelpText>") = 1 Then
                        TrimString(sTest, "HelpText")
                    ElseIf InStr(sTest, "<HelpText>") = 1 Then
                        TrimString(sTest, "HelpText")
                    ElseIf InStr(sTest, "<HasGlossary>") = 1 Then
                        TrimString(sTest, "HasGlossary")
                    ElseIf InStr(sTest, "<HasGlossary/>") = 1 Then
                        TrimString(sTest, "HasGlossary")
                        sTest = Mid(sTest, 2)
                    ElseIf InStr(sTest, "<Conditional>") = 1 Then
                        TrimString(sTest, "Conditional")
                    ElseIf InStr(sTest, "<Other>") = 1 Then
                        TrimString(sTest, "Other")
                    ElseIf InStr(sTest, "<DefaultUnitOfMeasureFormatString>") = 1 Then
                        TrimString(sTest, "DefaultUnitOfMeasureFormatString")
                    ElseIf InStr(sTest, "<CurrentTime>") = 1 Then
                        TrimString(sTest, "CurrentTime")
                    ElseIf InStr(sTest, "<EditType>") = 1 Then
                        ' For an element, GetValue returns its numeric inner text, or -999 when
                        ' that text is not numeric.
                        db.UpdateAdd("EditType", GetValue(sTest, "EditType"))
                        TrimString(sTest, "EditType")
                    ElseIf InStr(sTest, "<Label>") = 1 Then
                        sStringValue = GetText(sTest)
                        ' An attribute's Label is stored in the DomainName column of its
                        ' CatsAttributes row.
                        db.UpdateAdd("DomainName", sStringValue)
                        TrimString(sTest, "Label")
                    ElseIf InStr(sTest, "<ValidationRules>") = 1 Then
                        If InStr(sTest, "<ValidationRules></ValidationRules>") = 0 Then
                            sTest = Mid(sTest, InStr(sTest, "<Rule>"))

                            ' Only text before </ValidationRules> is searched, so a <Name>
                            ' belonging to a later element cannot be taken for a rule.
                            sRuleName = RuleGetName(Mid(sTest, 1, InStr(sTest, "</ValidationRules>")))

                            ' Each rule is consumed in turn. Only RequiredRule sets a column, and
                            ' an empty name, meaning no <Name> is left inside the rules, ends the
                            ' loop.
                            Do While sRuleName <> ""
                                TrimString(sTest, "Rule")
                                If sRuleName = "RequiredRule" Then
                                    db.UpdateAdd("IsRequired", True)
                                End If
                                If sRuleName = "PrecisionRule" Then
                                End If
                                If sRuleName = "ThousandsSeparatorNotAllowedRule" Then
                                End If
                                If sRuleName = "DoubleRangeValidationRule" Then
                                End If
                                sRuleName = RuleGetName(Mid(sTest, 1, InStr(sTest, "</ValidationRules>")))
                            Loop
                            TrimString(sTest, "ValidationRules")
                        Else
                            TrimString(sTest, "ValidationRules")
                        End If
                    ElseIf InStr(sTest, "<ValueList") = 1 Then
                        ' Get the attribute values
                        lxValues = CInt(GetValue(sTest, "count"))
                        db.UpdateAdd("ValueCount", lxValues)

                        ' This skips the <ValueList opening tag at position 1 and lands on the
                        ' first <Value item, or on </ValueList> when the list is empty.
                        sTest = Mid(sTest, InStr(sTest, ">") + 1)

                        ' send the attribute value
                        db.UpdateAdd("AttributeID", ID)
                        db.UpdateAdd("AttOrder", ix)
                        If ix > -1 Then
                            ' ix indexes the parallel arrays, so the type comes from the
                            ' presentation entry of the same attribute.
                            db.UpdateAdd("intAttributeType", AttTypes(ix))
                            If AttTypes(ix) <> 2 Then
                                index = index
                            End If
                        Else
                            db.UpdateAdd("intAttributeType", -1)
                        End If
                        db.UpdateAdd("AttOrderInRow", ix2)
                        db.UpdateAdd("intSiteId", CInt(Context.Site))
                        ' Writes the attribute row with every field gathered so far. HasAttributes
                        ' stops the fallback write after the loop from adding a second row.
                        RecordsAffected = db.CreateWrite("CatsAttributes", "").RecordsAffected
                        HasAttributes = True

                        ' Taken as the new attribute row's ID; it keys the value and dependency
                        ' rows written next.
                        luAttributeIDx = [Global].GetLastEntry("CatsAttributes", "ID")

                        ' Each Value gives its id and CDATA text. UpdateInit clears the record so
                        ' that each value becomes its own CatsAttributeValues row.
                        For index = 1 To lxValues
                            ID = GetId(sTest)
                            sStringValue = GetText(sTest)
                            TrimString(sTest, "Value")

                            db.UpdateInit()
                            db.UpdateAdd("ID", luAttributeIDx)
                            db.UpdateAdd("FieldAttributeId", ID)
                            db.UpdateAdd("FieldAttribute", sStringValue)
                            db.UpdateAdd("ParentID", lgParent)
                            db.UpdateAdd("intSiteId", CInt(Context.Site))
                            RecordsAffected = db.CreateWrite("CatsAttributeValues", "").RecordsAffected
                        Next

                        If InStr(sTest, "</ValueList>") = 1 Then
                            TrimString(sTest, "ValueList")

                            ' handle the Dependencies
                            Do While InStr(sTest, "<Dependency") = 1
                                ' A Dependency's count, type, parentValueId and childAttrId come
                                ' from its opening tag. lgParent is overwritten here and reset
                                ' when the next attribute starts.
                                lxValues = CInt(GetValue(sTest, "count"))
                                DepType = CInt(GetValue(sTest, "type"))
                                lgParent = GetValue(sTest, "parentValueId")
                                luChildAttrId = GetValue(sTest, "childAttrId")
                                Dim luDepID As Integer
                                ID = GetId(sTest)

                                sTest = Mid(sTest, InStr(sTest, ">") + 1)

                                db.UpdateInit()
                                db.UpdateAdd("ID", luAttributeIDx)
                                db.UpdateAdd("DependencyCount", lxValues)
                                db.UpdateAdd("ParentAttrid", lgParent)
                                db.UpdateAdd("childattrid", luChildAttrId)
                                db.UpdateAdd("DepType", DepType)
                                db.UpdateAdd("intSiteId", CInt(Context.Site))
                                RecordsAffected = db.CreateWrite("CatsDependencies", "").RecordsAffected

                                ' Taken as the new dependency row's key, which links the
                                ' CatsDependencyValues rows below.
                                luDepID = [Global].GetLastEntry("CatsDependencies", "DepID")
                                For index = 1 To lxValues
                                    ID = GetId(sTest)
                                    sStringValue = GetText(sTest)
                                    TrimString(sTest, "Value")
                                    If ID = 45199 Then
                                        ID = ID
                                    End If
                                    db.UpdateInit()
                                    db.UpdateAdd("ID", luDepID)
                                    db.UpdateAdd("DepId", ID)
                                    db.UpdateAdd("DepValueName", sStringValue)
                                    db.UpdateAdd("intSiteId", CInt(Context.Site))
                                    RecordsAffected = db.CreateWrite("CatsDependencyValues", "").RecordsAffected
                                Next

                                If InStr(sTest, "</Dependency>") = 1 Then
                                    TrimString(sTest, "Dependency")
                                Else
                                    sTest = sTest
                                End If
                            Loop
                            If InStr(sTest, "<ValidationRules") = 1 Then
                                TrimString(sTest, "ValidationRules")
                            End If
                            If InStr(sTest, "</Initial>") = 1 Then
                                TrimString(sTest, "Initial")
                            End If
                            If InStr(sTest, "<Conditional>") = 1 Then
                                TrimString(sTest, "Conditional")
                            End If
                            If InStr(sTest, "<Other>") = 1 Then
                                TrimString(sTest, "Other")
                            End If
                        Else
                            ' Reached when the text after the values is not </ValueList>. This
                            ' writes one more CatsAttributes row with the id, order and site.
                            db.UpdateAdd("AttributeID", ID)
                            db.UpdateAdd("AttOrder", ix)
                            db.UpdateAdd("AttOrderInRow", ix2)
                            db.UpdateAdd("intSiteId", CInt(Context.Site))
                            RecordsAffected = db.CreateWrite("CatsAttributes", "").RecordsAffected
                        End If
                    Else
                        If InStr(sTest, "</Attribute>") = 1 Then
                            TrimString(sTest, "Attribute")
                            RecordsAffected = db.CreateWrite("CatsAttributes", "").RecordsAffected
                        End If

                        RecordsAffected = db.CreateWrite("CatsAttributes", "").RecordsAffected
                        ' Any element not matched above is passed over one tag at a time by
                        ' cutting past the next ">".
                        sTest = Mid(sTest, InStr(sTest, ">") + 1)
                    End If

                End While

                ' Covers attributes without a ValueList, so each of them still gets one
                ' CatsAttributes row with the fields collected.
                If HasAttributes = False Then
                    db.UpdateAdd("AttributeID", ID)
                    db.UpdateAdd("AttOrder", ix)
                    db.UpdateAdd("AttOrderInRow", ix2)
                    db.UpdateAdd("intSiteId", CInt(Context.Site))
                    RecordsAffected = db.CreateWrite("CatsAttributes", "").RecordsAffected
                End If

                ' Consumes the closing attribute tag, leaving the next attribute, if any, at
                ' position 1 for the loop test.
                TrimString(sTest, "Attribute")
            Loop
        Loop

        Return True
    End Function

    ''' <summary>
    ''' Returns the text between the first &lt;Name&gt; and the next "&lt;", or "" when there is no
    ''' &lt;Name&gt;; the empty result ends the rule loop in the caller.
    ''' </summary>
    Private Function RuleGetName(ByVal instring As String) As String

        If InStr(instring, "<Name>") = 0 Then Return ""

        Dim sStringValue As String = Mid(instring, InStr(instring, "<Name>") + "<Name>".Length)
        sStringValue = Mid(sStringValue, 1, InStr(sStringValue, "<") - 1)

        Return sStringValue

    End Function

    ''' <summary>
    ''' Advances the ByRef string past the first closing tag with this name, then drops a single LF
    ''' if one follows. The closing tag is expected to be present.
    ''' </summary>
    Private Sub TrimString(ByRef srchstring As String, ByVal srchText As String)
        srchstring = Mid(srchstring, InStr(srchstring, "</" + srchText + ">") + ("</" + srchText + ">").Length)

        If Mid(srchstring, 1, 1) = vbLf Then
            srchstring = Mid(srchstring, 1 + 1)
        End If

    End Sub

    ''' <summary>
    ''' Returns the text from the first CDATA marker up to the next "]". For example,
    ''' "&lt;Label&gt;&lt;![CDATA[Color]]&gt;&lt;/Label&gt;" gives "Color".
    ''' </summary>
    Private Function GetText(ByVal instring As String) As String
        Dim stext As String = Mid(instring, InStr(instring, "![CDATA[") + "![CDATA[".Length)
        stext = Mid(stext, 1, InStr(stext, "]") - 1)
        Return stext
    End Function

    ''' <summary>
    ''' Skips "id=" and one quote and reads up to the next single quote. For example, "&lt;Attribute
    ''' id='25' ...&gt;" gives 25, converted implicitly to Long.
    ''' </summary>
    Private Function GetId(ByVal instring As String) As Long
        Dim MYstr As String = Mid(instring, InStr(instring, "id=") + "id=".Length + 1)

        MYstr = Mid(MYstr, 1, InStr(MYstr, "'") - 1)
        Return MYstr
    End Function

    ''' <summary>
    ''' Returns -1 without an id. Otherwise it reads from after the quote up to two characters
    ''' before the first space, dropping the closing quote: "id='25' x" gives 25.
    ''' </summary>
    Private Function GetPresId(ByVal instring As String) As Long
        If InStr(instring, "id=") = 0 Then Return -1
        Dim MYstr As String = Mid(instring, InStr(instring, "id=") + "id=".Length + 1)

        MYstr = Mid(MYstr, 1, InStr(MYstr, " ") - 2)
        Return MYstr
    End Function

    Private Function GetValue(ByVal instring As String, ByVal valStr As String) As Long
        ' Returns -999 when the name is absent or first appears after the first ">", so only the
        ' leading tag is searched.
        If InStr(instring, valStr) > InStr(instring, ">") Or InStr(instring, valStr) = 0 Then
            Return -999
        End If

        ' Special case for images
        If InStr(instring, "<" + valStr) > 0 Then
            Dim MYstr As String = Mid(instring, InStr(instring, "<" + valStr))
            MYstr = Mid(MYstr, 1, InStr(MYstr, "</" + valStr + ">") + ("</" + valStr + ">").Length - 1)
            If InStr(MYstr, "'") = 0 Then
                MYstr = Mid(MYstr, InStr(MYstr, ">") + 1)
                MYstr = Mid(MYstr, 1, InStr(MYstr, "<") - 1)
                If IsNumeric(MYstr) Then
                    Return MYstr
                Else
                    Return -999
                End If
            End If
        End If

        ' Attribute form: skips the name plus "=" and the opening quote, then reads up to the next
        ' quote, so count='3' gives 3.
        Dim AttStr As String = Mid(instring, InStr(instring, valStr) + valStr.Length + 2)
        AttStr = Mid(AttStr, 1, InStr(AttStr, "'") - 1)
        Return AttStr
    End Function


End Class
