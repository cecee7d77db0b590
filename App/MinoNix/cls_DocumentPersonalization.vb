' Fills an HTML editor's document with pipeline data in two ways: it writes one contact's or
' deal's formatted field values into the editor's field spans, or it copies the rows of every
' table once per item key and fills each copy's spans. Copied rows carry a personalised attribute.
' ShowFields, DisplayPersonalizedTables and RemovePersonalizedTableRows each first delete those
' rows and unhide the template cells, so calls can be repeated without rows piling up. Field lists
' come from the shared contact and deal templates in common.g, and row data comes from
' common.Current_Pipeline.
Imports MSDN.Html.Editor

Namespace MinoNix
Public Class cls_DocumentPersonalization
    Dim ActiveTemplate As cls_Template

    ''' <summary>
    ''' Picks the field list by runtime type: a cls_Opportunity uses the deal template, and a
    ''' cls_Contact uses the contact template plus the name-and-address span. Any other type changes
    ''' nothing but still refreshes, while Nothing returns before the refresh.
    ''' </summary>
    Public Overloads Shared Sub Personalize(ByRef DealContactItem As Object, ByRef EditorControl As HtmlEditorControl)
        If IsNothing(DealContactItem) Then Exit Sub

        If TypeOf DealContactItem Is cls_Opportunity Then
            Dim Opportunity As cls_Opportunity = DealContactItem
            Dim FieldItem As cls_FieldProperty

            For Each FieldItem In common.g.Deal_Template.FieldProperties
                EditorControl.ShowFieldContent(FieldItem.SPANFieldID, Opportunity.DataFormatted(FieldItem.Index), False, False)
            Next
        ElseIf TypeOf DealContactItem Is cls_Contact Then
            Dim Contact As cls_Contact = DealContactItem
            Dim FieldItem As cls_FieldProperty

            For Each FieldItem In common.g.Contact_Template.FieldProperties
                EditorControl.ShowFieldContent(FieldItem.SPANFieldID, Contact.DataFormatted(FieldItem.Index), False, False)
            Next
            ' The name-and-address block is written only for contacts, and its fourth argument is
            ' True, unlike the per-field calls.
            EditorControl.ShowFieldContent("nameaddress", cls_Address.LetterNameAddressHTML(Contact), False, True)
        End If

        EditorControl.Refresh()
    End Sub

    ''' <summary>
    ''' Puts the editor back in design view: generated rows are removed, template cells are
    ''' unhidden, and each field and label span of both templates gets its placeholder markup
    ''' instead of data.
    ''' </summary>
    Public Overloads Shared Sub ShowFields(ByRef EditorControl As HtmlEditorControl)
        Dim TableList As ArrayList = EditorControl.ListTables()
        If TableList IsNot Nothing Then
            For Each HE As HtmlElement In TableList
                Dim HT As mshtml.HTMLTable = HE.DomElement
                ' Rows are walked from the last index down because deleteRow shifts later rows up,
                ' and counting upward would skip the row after each deleted one.
                For rowIndex As Integer = HT.rows.length - 1 To 0 Step -1
                    Dim row As mshtml.HTMLTableRow = HT.rows(rowIndex)
                    ' A row counts as generated when getAttribute for personalised returns
                    ' anything but DBNull; template rows lack the attribute and are kept.
                    If Not TypeOf DirectCast(row, mshtml.DispHTMLTableRow).getAttribute("personalised") Is System.DBNull Then
                        HT.deleteRow(rowIndex)
                    Else
                        ' Loop through each cell and show the contents
                        For Each td As mshtml.HTMLTableCell In row.cells
                            Dim CellStyle As mshtml.IHTMLStyle = td.style
                            ' Clearing display undoes the display: none that
                            ' DisplayPersonalizedTables puts on template cells.
                            CellStyle.display = ""
                            CellStyle.backgroundColor = EditorControl.FieldBackgroundColor
                        Next
                    End If
                Next
            Next
        End If

        If True Then
            Dim FieldItem As cls_FieldProperty

            For Each FieldItem In common.g.Contact_Template.FieldProperties
                EditorControl.ShowFieldContent(FieldItem.SPANFieldID, FieldItem.SPANField, True, False)
                EditorControl.ShowFieldContent(FieldItem.SPANLabelID, FieldItem.SPANLabel, True, False)
            Next


            For Each FieldItem In common.g.Deal_Template.FieldProperties
                EditorControl.ShowFieldContent(FieldItem.SPANFieldID, FieldItem.SPANField, True, False)
                EditorControl.ShowFieldContent(FieldItem.SPANLabelID, FieldItem.SPANLabel, True, False)
            Next

            EditorControl.ShowFieldContent("nameaddress", "Name And Address", True, False)
        End If

        EditorControl.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a copy of every table row for each key in ItemList, fills it from the contact or deal
    ''' stored under that key, and appends the copies after the hidden template rows. Example: a
    ''' table with 2 rows and 3 keys ends with 2 hidden rows followed by 6 new ones, grouped by key
    ''' in ItemList order.
    ''' </summary>
    Public Overloads Shared Sub DisplayPersonalizedTables(ByRef ItemList As ArrayList, ByRef EditorControl As MSDN.Html.Editor.HtmlEditorControl)
        ' First Remove any data rows
        Dim TableList As ArrayList = EditorControl.ListTables()
        ' This is the same reset as RemovePersonalizedTableRows, so output from an earlier call is
        ' cleared before new rows are built.
        If TableList IsNot Nothing Then
            For Each HE As HtmlElement In TableList
                Dim HT As mshtml.HTMLTable = HE.DomElement
                For rowIndex As Integer = HT.rows.length - 1 To 0 Step -1
                    Dim row As mshtml.HTMLTableRow = HT.rows(rowIndex)
                    If Not TypeOf DirectCast(row, mshtml.DispHTMLTableRow).getAttribute("personalised") Is System.DBNull Then
                        HT.deleteRow(rowIndex)
                    Else
                        ' Loop through each cell and show the contents
                        For Each td As mshtml.HTMLTableCell In row.cells
                            Dim CellStyle As mshtml.IHTMLStyle = td.style
                            CellStyle.display = ""
                            CellStyle.backgroundColor = EditorControl.FieldBackgroundColor
                        Next
                    End If
                Next
            Next
        End If

        Dim Contact As cls_Contact
        Dim Opportunity As cls_Opportunity

        If TableList IsNot Nothing Then
            For Each TableFramed As HtmlElement In TableList
                ' Get the Body Element
                Dim BodyElement As HtmlElement
                ' Get a collection of references to all the table rows in the body
                Dim Folios As New Collection
                ' Folios collects the new rows for this table across all keys and appends them
                ' only after the loops, so the TR list fetched on each pass still holds only
                ' template rows.
                For Each AddressKey As String In ItemList
                    Dim TableRows As HtmlElementCollection = TableFramed.GetElementsByTagName("TR")
                    Dim Rows As New Collection

                    For Each tr As HtmlElement In TableRows
                        ' The new row is created detached; its personalised attribute marks it for
                        ' deletion on the next reset.
                        Dim NewElement As HtmlElement = TableFramed.Document.CreateElement("TR")
                        NewElement.SetAttribute("personalised", "true")

                        ' Hide each of the template cell and move them to a new collection created on the parent
                        ' then overrupte them with data
                        For Each Child As HtmlElement In tr.Children
                            ' Template cells stay in the table but hidden, so the next reset can
                            ' show them again.
                            Child.Style = "display: none"
                            ' For Each cell in the template row, create a new element on the destination row
                            ' and add the celll to the new row
                            Dim newCell As HtmlElement = NewElement.Document.CreateElement("TD")
                            ' Only the inner HTML is copied, so the new cell does not inherit the
                            ' template cell's attributes or the display: none just set.
                            newCell.InnerHtml = Child.InnerHtml
                            NewElement.AppendChild(newCell)
                        Next

                        ' Loop through each of the template row cells and bind the information
                        Dim templateTableCells As HtmlElementCollection = NewElement.GetElementsByTagName("SPAN")
                        For Each templateTableCell As HtmlElement In templateTableCells
                            Dim IDString As String = templateTableCell.Id
                            Dim Content As String = common.DateAndString.Digits(IDString)
                            Dim FieldIDString As String = ""
                            ' The combined name-and-address span is filled from the contact; other
                            ' spans whose id gives no numeric content keep the copied template
                            ' text unchanged.
                            If IDString = "nameaddress" Then
                                Contact = common.Current_Pipeline.Contacts(AddressKey)
                                templateTableCell.InnerHtml = cls_Address.LetterNameAddressHTML(Contact)
                            ElseIf IsNumeric(Content) Then
                                Dim FieldIDNumeric As Integer = Content
                                ' Check if it is a string cPersonalizedField, being an indicator of segment / content
                                If IDString.Contains("CF") Then
                                    Contact = common.Current_Pipeline.Contacts(AddressKey)
                                    ' InnerText is used for data, so markup characters in field
                                    ' values appear as text instead of being parsed.
                                    templateTableCell.InnerText = Contact.Data(FieldIDNumeric)
                                ElseIf IDString.Contains("DF") Then
                                    ' The same key used for Contacts is also used to look up the
                                    ' Opportunities collection.
                                    Opportunity = common.Current_Pipeline.Opportunities(AddressKey)
                                    templateTableCell.InnerText = Opportunity.Data(FieldIDNumeric)
                                ElseIf IDString.Contains("CL") Then
                                    templateTableCell.InnerHtml = common.g.Contact_Template.Label(FieldIDNumeric)
                                ElseIf IDString.Contains("DL") Then
                                    templateTableCell.InnerHtml = common.g.Deal_Template.Label(FieldIDNumeric)
                                ElseIf (Content = "nameaddress") Then
                                    Contact = common.Current_Pipeline.Contacts(AddressKey)
                                    templateTableCell.InnerText = cls_Address.LetterNameAddressHTML(Contact)
                                Else
                                    templateTableCell.InnerText = ""
                                End If
                            End If
                        Next
                        ' End personalising the new cell and add it to the collection of rows
                        Folios.Add(NewElement)
                    Next
                Next
                ' Commit all the rows to the table body
                Dim TBodies As HtmlElementCollection = TableFramed.GetElementsByTagName("TBODY")
                ' A table with no TBODY element gets none of the built rows.
                If TBodies.Count > 0 Then
                    BodyElement = TBodies.Item(0)
                    For Each NewElement As HtmlElement In Folios
                        BodyElement.AppendChild(NewElement)
                    Next
                End If
            Next
        End If
        EditorControl.Refresh()
    End Sub


    ''' <summary>
    ''' Performs the same reset as the start of ShowFields, but writes no placeholders and leaves
    ''' the editor refresh to the caller.
    ''' </summary>
    Public Shared Sub RemovePersonalizedTableRows(ByRef EditorControl As MSDN.Html.Editor.HtmlEditorControl)
        Dim TableList As ArrayList = EditorControl.ListTables()
        If TableList IsNot Nothing Then
            For Each HE As HtmlElement In TableList
                Dim HT As mshtml.HTMLTable = HE.DomElement
                For rowIndex As Integer = HT.rows.length - 1 To 0 Step -1
                    Dim row As mshtml.HTMLTableRow = HT.rows(rowIndex)
                    If Not TypeOf DirectCast(row, mshtml.DispHTMLTableRow).getAttribute("personalised") Is System.DBNull Then
                        HT.deleteRow(rowIndex)
                    Else
                        ' Loop through each cell and show the contents
                        For Each td As mshtml.HTMLTableCell In row.cells
                            Dim CellStyle As mshtml.IHTMLStyle = td.style
                            CellStyle.display = ""
                            CellStyle.backgroundColor = EditorControl.FieldBackgroundColor
                        Next
                    End If
                Next
            Next
        End If
    End Sub

End Class
End Namespace
