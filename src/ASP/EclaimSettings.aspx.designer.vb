Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope>
    Public Class insurance_eclaimsettings_aspx
        Inherits Global.Insurance_EclaimSettings

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared wrappedFileDependencies As Object

        <DebuggerNonUserCode>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Insurance/EclaimSettings.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Insurance/EclaimSettings.aspx"
                dependencies(1) = "~/Insurance/EclaimSettings.aspx.vb"
                wrappedFileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode>
        Private Function BuildTitle() As HtmlTitle
            Return New HtmlTitle()
        End Function

        <DebuggerNonUserCode>
        Private Function BuildFaviconLink() As HtmlLink
            Dim link As New HtmlLink()
            CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            link.Href = "../Img/favicon.ico"
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildEmrStyleLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildNsStyleLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/NSStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildPatientRecordLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildJqueryUiLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildStyleFormsLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/StyleForms.css"
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildEmrStyleUpperLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/EMRStyle.css"
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode>
        Private Function BuildHead() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(BuildTitle())
            parser.AddParsedSubObject(BuildFaviconLink())
            parser.AddParsedSubObject(BuildEmrStyleLink())
            parser.AddParsedSubObject(BuildNsStyleLink())
            parser.AddParsedSubObject(BuildPatientRecordLink())
            parser.AddParsedSubObject(BuildJqueryUiLink())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 430, True))
            parser.AddParsedSubObject(BuildStyleFormsLink())
            parser.AddParsedSubObject(BuildEmrStyleUpperLink())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(430, 1898, True))
            Return head
        End Function

        <DebuggerNonUserCode>
        Private Function BuildScriptManager() As ScriptManager
            Return New ScriptManager()
        End Function

        <DebuggerNonUserCode>
        Private Function BuildDdlHospital() As DropDownList
            Dim list As New DropDownList()
            DdlHospital = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "DdlHospital"
            Return list
        End Function

        <DebuggerNonUserCode>
        Private Function BuildSelectItem() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildErxItem() As ListItem
            Dim item As New ListItem()
            item.Value = "ERX"
            item.Text = "ERx/Claim"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildErxPharmacyItem() As ListItem
            Dim item As New ListItem()
            item.Value = "ERXPH"
            item.Text = "ERx-Pharmacy"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildEAuthItem() As ListItem
            Dim item As New ListItem()
            item.Value = "EAUTH"
            item.Text = "E-Authorization"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildCeedItem() As ListItem
            Dim item As New ListItem()
            item.Value = "CEED"
            item.Text = "CEED"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildPbmItem() As ListItem
            Dim item As New ListItem()
            item.Value = "PBM"
            item.Text = "PBM"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildAvmereItem() As ListItem
            Dim item As New ListItem()
            item.Value = "AVMERE"
            item.Text = "AVMERE"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildInsItem() As ListItem
            Dim item As New ListItem()
            item.Value = "INS"
            item.Text = "InsuranceValidator"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Function BuildOthersItem() As ListItem
            Dim item As New ListItem()
            item.Value = "OTHERS"
            item.Text = "Others"
            Return item
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildEclaimTypeItems(items As ListItemCollection)
            Dim selectItem As ListItem = BuildSelectItem()
            items.Add(selectItem)
            Dim erxItem As ListItem = BuildErxItem()
            items.Add(erxItem)
            Dim erxPharmacyItem As ListItem = BuildErxPharmacyItem()
            items.Add(erxPharmacyItem)
            Dim eAuthItem As ListItem = BuildEAuthItem()
            items.Add(eAuthItem)
            Dim ceedItem As ListItem = BuildCeedItem()
            items.Add(ceedItem)
            Dim pbmItem As ListItem = BuildPbmItem()
            items.Add(pbmItem)
            Dim avmereItem As ListItem = BuildAvmereItem()
            items.Add(avmereItem)
            Dim insItem As ListItem = BuildInsItem()
            items.Add(insItem)
            Dim othersItem As ListItem = BuildOthersItem()
            items.Add(othersItem)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildDdlEclaimType() As DropDownList
            Dim list As New DropDownList()
            ddlEclaimType = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "ddlEclaimType"
            CType(list, IAttributeAccessor).SetAttribute("Style", "width: 150px;")
            BuildEclaimTypeItems(list.Items)
            Return list
        End Function

        <DebuggerNonUserCode>
        Private Function BuildBtnShow() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnShow = button
            button.TemplateControl = Me
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(button, IAttributeAccessor).SetAttribute("accesskey", "R")
            button.Value = "Show [Alt+R]"
            CType(button, IAttributeAccessor).SetAttribute("title", "Click to search ")
            CType(button, IAttributeAccessor).SetAttribute("style", "")
            button.ID = "btnShow"
            Return button
        End Function

        <DebuggerNonUserCode>
        Private Function BuildBtnClear() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnClear = button
            button.TemplateControl = Me
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(button, IAttributeAccessor).SetAttribute("accesskey", "C")
            button.Value = "Clear [Alt+C]"
            CType(button, IAttributeAccessor).SetAttribute("title", "Click to clear ")
            CType(button, IAttributeAccessor).SetAttribute("style", "")
            button.ID = "btnClear"
            Return button
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildEclaimHeader(container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2328, 810, True))
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildLblParamid() As Label
            Dim lblParamid As New Label()
            lblParamid.TemplateControl = Me
            lblParamid.ApplyStyleSheetSkin(Me)
            lblParamid.ID = "lblParamid"
            AddHandler lblParamid.DataBinding, AddressOf LblParamid_DataBinding
            Return lblParamid
        End Function

        Public Sub LblParamid_DataBinding(sender As Object, e As EventArgs)
            Dim lblParamid As Label = CType(sender, Label)
            Dim item As RepeaterItem = CType(lblParamid.BindingContainer, RepeaterItem)
            lblParamid.Text = Convert.ToString(item.DataItem("PARAMID"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildTxtParamvalue() As TextBox
            Dim txtParamvalue As New TextBox()
            txtParamvalue.TemplateControl = Me
            txtParamvalue.ApplyStyleSheetSkin(Me)
            CType(txtParamvalue, IAttributeAccessor).SetAttribute("Style", "width: 90%;")
            txtParamvalue.ID = "txtParamvalue"
            AddHandler txtParamvalue.DataBinding, AddressOf TxtParamvalue_DataBinding
            Return txtParamvalue
        End Function

        Public Sub TxtParamvalue_DataBinding(sender As Object, e As EventArgs)
            Dim txtParamvalue As TextBox = CType(sender, TextBox)
            Dim item As RepeaterItem = CType(txtParamvalue.BindingContainer, RepeaterItem)
            txtParamvalue.Text = Convert.ToString(item.DataItem("PARAMVALUE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode>
        Private Sub BuildEclaimItem(container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td style=""width: 20%;"">" & vbCrLf & "                                          " & vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildLblParamid())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 20%;"">" & vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtParamvalue())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & vbCrLf & "                                    </tr>" & vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode>
        Private Sub BuildEclaimFooter(container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRptEclaimSettings() As Repeater
            Dim rpt As New Repeater()
            rptEclaimSettings = rpt
            rpt.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildEclaimHeader))
            rpt.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildEclaimItem))
            rpt.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildEclaimFooter))
            rpt.ID = "rptEclaimSettings"
            Return rpt
        End Function

        <DebuggerNonUserCode>
        Private Function BuildDivEclaim() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            divEclaim = div
            div.TemplateControl = Me
            CType(div, IAttributeAccessor).SetAttribute("class", "LGBorder")
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%; box-sizing: border-box; height: 100%; border: none")
            div.ID = "divEclaim"
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            parser.AddParsedSubObject(BuildRptEclaimSettings())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return div
        End Function

        <DebuggerNonUserCode>
        Private Function BuildSlHeaderCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("th")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("Sl#"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildParamIdHeaderCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("th")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("Parameter ID"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildParamValueHeaderCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("th")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("Parameter Value"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildHeaderCells(cells As HtmlTableCellCollection)
            Dim slCell As HtmlTableCell = BuildSlHeaderCell()
            cells.Add(slCell)
            Dim paramIdCell As HtmlTableCell = BuildParamIdHeaderCell()
            cells.Add(paramIdCell)
            Dim paramValueCell As HtmlTableCell = BuildParamValueHeaderCell()
            cells.Add(paramValueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildHeaderRow() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildHeaderCells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow1NumberCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("1"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpId1() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpId1 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpId1"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow1IdCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpId1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpvalue1() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpvalue1 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpvalue1"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow1ValueCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpvalue1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildRow1Cells(cells As HtmlTableCellCollection)
            Dim numberCell As HtmlTableCell = BuildRow1NumberCell()
            cells.Add(numberCell)
            Dim idCell As HtmlTableCell = BuildRow1IdCell()
            cells.Add(idCell)
            Dim valueCell As HtmlTableCell = BuildRow1ValueCell()
            cells.Add(valueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRow1() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildRow1Cells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow2NumberCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("2"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpId2() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpId2 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpId2"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow2IdCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpId2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpvalue2() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpvalue2 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpvalue2"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow2ValueCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpvalue2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildRow2Cells(cells As HtmlTableCellCollection)
            Dim numberCell As HtmlTableCell = BuildRow2NumberCell()
            cells.Add(numberCell)
            Dim idCell As HtmlTableCell = BuildRow2IdCell()
            cells.Add(idCell)
            Dim valueCell As HtmlTableCell = BuildRow2ValueCell()
            cells.Add(valueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRow2() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildRow2Cells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow3NumberCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("3"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpId3() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpId3 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpId3"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow3IdCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpId3())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpvalue3() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpvalue3 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpvalue3"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow3ValueCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpvalue3())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildRow3Cells(cells As HtmlTableCellCollection)
            Dim numberCell As HtmlTableCell = BuildRow3NumberCell()
            cells.Add(numberCell)
            Dim idCell As HtmlTableCell = BuildRow3IdCell()
            cells.Add(idCell)
            Dim valueCell As HtmlTableCell = BuildRow3ValueCell()
            cells.Add(valueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRow3() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildRow3Cells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow4NumberCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("4"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpId4() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpId4 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpId4"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow4IdCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpId4())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpvalue4() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpvalue4 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpvalue4"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow4ValueCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpvalue4())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildRow4Cells(cells As HtmlTableCellCollection)
            Dim numberCell As HtmlTableCell = BuildRow4NumberCell()
            cells.Add(numberCell)
            Dim idCell As HtmlTableCell = BuildRow4IdCell()
            cells.Add(idCell)
            Dim valueCell As HtmlTableCell = BuildRow4ValueCell()
            cells.Add(valueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRow4() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildRow4Cells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow5NumberCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "TdStyle")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("5"))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpId5() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpId5 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpId5"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow5IdCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpId5())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Function BuildTxtpvalue5() As HtmlInputText
            Dim input As New HtmlInputText()
            txtpvalue5 = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            input.ID = "txtpvalue5"
            Return input
        End Function

        <DebuggerNonUserCode>
        Private Function BuildRow5ValueCell() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(BuildTxtpvalue5())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildRow5Cells(cells As HtmlTableCellCollection)
            Dim numberCell As HtmlTableCell = BuildRow5NumberCell()
            cells.Add(numberCell)
            Dim idCell As HtmlTableCell = BuildRow5IdCell()
            cells.Add(idCell)
            Dim valueCell As HtmlTableCell = BuildRow5ValueCell()
            cells.Add(valueCell)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildRow5() As HtmlTableRow
            Dim row As New HtmlTableRow()
            BuildRow5Cells(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildNewParamRows(rows As HtmlTableRowCollection)
            Dim headerRow As HtmlTableRow = BuildHeaderRow()
            rows.Add(headerRow)
            Dim row1 As HtmlTableRow = BuildRow1()
            rows.Add(row1)
            Dim row2 As HtmlTableRow = BuildRow2()
            rows.Add(row2)
            Dim row3 As HtmlTableRow = BuildRow3()
            rows.Add(row3)
            Dim row4 As HtmlTableRow = BuildRow4()
            rows.Add(row4)
            Dim row5 As HtmlTableRow = BuildRow5()
            rows.Add(row5)
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildTblNewParam() As HtmlTable
            Dim table As New HtmlTable()
            tblNewParam = table
            CType(table, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 0px; display: none")
            CType(table, IAttributeAccessor).SetAttribute("class", "CommonTable")
            table.CellSpacing = 0
            table.CellPadding = 0
            table.ID = "tblNewParam"
            BuildNewParamRows(table.Rows)
            Return table
        End Function

        <DebuggerNonUserCode>
        Private Function BuildDivParam() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            divParam = div
            div.TemplateControl = Me
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%; color: black; height: 100%; box-sizing: border-box; border: none; display: none;")
            CType(div, IAttributeAccessor).SetAttribute("class", "LGBorder")
            div.ID = "divParam"
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(BuildTblNewParam())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return div
        End Function

        <DebuggerNonUserCode>
        Private Function BuildBtnSave() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnSave = button
            button.TemplateControl = Me
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            CType(button, IAttributeAccessor).SetAttribute("accesskey", "S")
            CType(button, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 91px;")
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            button.Value = "Save [Alt+S]"
            CType(button, IAttributeAccessor).SetAttribute("title", "Click to save")
            button.ID = "btnSave"
            Return button
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildContentTemplate(container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3138, 761, True))
            parser.AddParsedSubObject(BuildDdlHospital())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 15%;"">Integration Type</td>" & vbCrLf & "                                    <td style=""width: 200px;"">" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(BuildDdlEclaimType())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 107px;"">" & vbCrLf & "                                          "))
            parser.AddParsedSubObject(BuildBtnShow())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                          "))
            parser.AddParsedSubObject(BuildBtnClear())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3899, 315, True))
            parser.AddParsedSubObject(BuildDivEclaim())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            parser.AddParsedSubObject(BuildDivParam())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4214, 256, True))
            parser.AddParsedSubObject(BuildBtnSave())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      " & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode>
        Private Function BuildUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildContentTemplate))
            panel.ID = "UpdatePanel1"
            Return panel
        End Function

        <DebuggerNonUserCode>
        Private Function BuildForm1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4470, 404, True))
            parser.AddParsedSubObject(BuildScriptManager())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(BuildUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode>
        Private Sub BuildControlTree(page As insurance_eclaimsettings_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(BuildHead())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(BuildForm1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            Me.BuildControlTree(Me)
            Me.AddWrappedFileDependencies(wrappedFileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -577366699
        End Function

        <DebuggerNonUserCode>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
