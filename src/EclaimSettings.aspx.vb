' Lets a user pick a hospital and an e-claim type, load that type's parameter rows into a
' repeater, edit them and save them back. For the "OTHERS" type it instead saves up to five
' free-form id/value pairs typed into plain inputs. Show locks the type dropdown and Show button
' until Clear unlocks them. Save then branches on the still-selected type: one SaveEclaimSettings
' call per filled id box, or one UpdateEclaimSettings call with every repeater row. Each handler
' logs exceptions rather than rethrowing, and every user message is sent as a client script call.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web
Imports System.Web.SessionState
Imports System.Data.SqlClient
Imports System.Reflection

Partial Class Insurance_EclaimSettings
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Page fields are created anew for each request, so nothing here carries over between
    ''' postbacks; only control view state and Session do.
    ''' </summary>
    Private _genfun As New GenFunction
    Private OPAdvanceBLL As New OPAdvanceBLL
    ''' <summary>
    ''' Filled by LoadHospital and used only there to bind the hospital dropdown.
    ''' </summary>
    Private _DtHospital As New DataTable
    Private _eclaimBLL As New EClaimBLL

    ''' <summary>
    ''' Binding only on the first request lets postbacks keep the user's dropdown choices; rebinding
    ''' would reset the hospital to the session value.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not IsPostBack Then
                LoadHospital()

                rptEclaimSettings.DataSource = Nothing
                rptEclaimSettings.DataBind()
            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Private Sub LoadHospital()
        _DtHospital = OPAdvanceBLL.GetHospital("")
        Me.DdlHospital.DataSource = _DtHospital
        Me.DdlHospital.DataTextField = "MHC_DESC"
        Me.DdlHospital.DataValueField = "MH_CODE"
        Me.DdlHospital.DataBind()

        ' The placeholder is inserted after DataBind so it sits first with value "0", which
        ' btnSave_ServerClick treats as "no hospital chosen".
        Me.DdlHospital.Items.Insert(0, New ListItem("--Select--", "0"))
        ' On a first load a value that matches no item, such as an empty session value, selects
        ' nothing and leaves the placeholder shown.
        Me.DdlHospital.SelectedValue = CStr(Session("HoCode"))
    End Sub

    ''' <summary>
    ''' Fetches rows for the selected type and hospital and binds them to the repeater. An empty
    ''' type, or a query with no rows, empties the repeater and shows a warning. "OTHERS" leaves the
    ''' repeater as it was, since its values come from the five input pairs.
    ''' </summary>
    Private Function LoadSettings()
        Try
            Dim _eclaimdtl As New DataTable

            Dim type As String = Me.ddlEclaimType.SelectedValue.Trim()
            Dim Hocode As String = Me.DdlHospital.SelectedValue.Trim()

            If type <> "" Then
                If type = "OTHERS" Then
                Else
                    _eclaimdtl = _eclaimBLL.GetEclaimSettings(type, Hocode)
                    If _eclaimdtl.Rows.Count > 0 Then
                        rptEclaimSettings.DataSource = _eclaimdtl
                        rptEclaimSettings.DataBind()
                    Else
                        rptEclaimSettings.DataSource = Nothing
                        rptEclaimSettings.DataBind()
                        _genfun.RunScript(Me, "ShowError('Warning' , 'No data found');", True)
                    End If
                End If
            Else
                _genfun.RunScript(Me, "ShowError('Warning' , 'No data found');", True)

                rptEclaimSettings.DataSource = Nothing
                rptEclaimSettings.DataBind()
            End If
            ' Runs after every outcome of the branches above, including "OTHERS".
            _genfun.RunScript(Me, "SetDataTable();", True)
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Function

    Protected Sub btnShow_ServerClick(sender As Object, e As EventArgs) Handles btnShow.ServerClick
        Try
            LoadSettings()

            ' Keeping the type fixed after Show means a later Save reads the same type whose rows
            ' are in the repeater.
            btnShow.Disabled = True
            ddlEclaimType.Enabled = False
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub btnClear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick
        Try
            ' Needs the type list to hold an item with an empty value. If it does not, this
            ' assignment throws, the catch logs it, and the buttons stay locked.
            ddlEclaimType.SelectedValue = ""
            btnShow.Disabled = False
            ddlEclaimType.Enabled = True

            rptEclaimSettings.DataSource = Nothing
            rptEclaimSettings.DataBind()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    
    ''' <summary>
    ''' The checks run in order, and only the two mixed cases are rejected. For example, type
    ''' "OTHERS" with hospital "0" stops at the first check. Type "" with hospital "0" passes both
    ''' checks and reaches the repeater branch, which saves whatever rows are still bound.
    ''' </summary>
    Protected Sub btnSave_ServerClick(sender As Object, e As EventArgs) Handles btnSave.ServerClick
        Try
            ' The flags start True so an unfilled slot counts as success; only a slot that was
            ' actually saved can turn its flag False.
            Dim result As Boolean = True
            Dim success1 As Boolean = True
            Dim success2 As Boolean = True
            Dim success3 As Boolean = True
            Dim success4 As Boolean = True
            Dim success5 As Boolean = True
            ' Set to 1 once any id box is non-empty; stays 0 when all five are blank.
            Dim ctr As Integer = 0
            Dim listEclaimSettingsDto As List(Of EclaimSettingsDto) = New List(Of EclaimSettingsDto)()
            Dim singleeclaimsettings As EclaimSettingsDto

            If ddlEclaimType.SelectedValue.Trim() <> "" And Me.DdlHospital.SelectedValue.Trim() = "0" Then
                _genfun.RunScript(Me, "ShowError('Warning' , 'Please select any hospital')", True)
                Exit Sub
            ElseIf ddlEclaimType.SelectedValue.Trim() = "" And Me.DdlHospital.SelectedValue.Trim() <> "0" Then
                _genfun.RunScript(Me, "ShowError('Warning' , 'Please select any type')", True)
                Exit Sub
            ElseIf ddlEclaimType.SelectedValue.Trim() = "OTHERS" Then
                If txtpId1.Value.Trim() <> "" Then
                    ctr = 1
                    ' The id loses single quotes and the value loses only commas, so a value of
                    ' "1,500" is saved as "1500".
                    success1 = _eclaimBLL.SaveEclaimSettings(txtpId1.Value.Trim().Replace("'", ""), txtpvalue1.Value.Trim().Replace(",", ""), Me.DdlHospital.SelectedValue.Trim())
                End If

                If txtpId2.Value.Trim() <> "" Then
                    ctr = 1
                    success2 = _eclaimBLL.SaveEclaimSettings(txtpId2.Value.Trim().Replace("'", ""), txtpvalue2.Value.Trim().Replace(",", ""), Me.DdlHospital.SelectedValue.Trim())
                End If

                If txtpId3.Value.Trim() <> "" Then
                    ctr = 1
                    success3 = _eclaimBLL.SaveEclaimSettings(txtpId3.Value.Trim().Replace("'", ""), txtpvalue3.Value.Trim().Replace(",", ""), Me.DdlHospital.SelectedValue.Trim())
                End If

                If txtpId4.Value.Trim() <> "" Then
                    ctr = 1
                    success4 = _eclaimBLL.SaveEclaimSettings(txtpId4.Value.Trim().Replace("'", ""), txtpvalue4.Value.Trim().Replace(",", ""), Me.DdlHospital.SelectedValue.Trim())
                End If

                If txtpId5.Value.Trim() <> "" Then
                    ctr = 1
                    success5 = _eclaimBLL.SaveEclaimSettings(txtpId5.Value.Trim().Replace("'", ""), txtpvalue5.Value.Trim().Replace(",", ""), Me.DdlHospital.SelectedValue.Trim())
                End If

                ' Reaching here with ctr 0 means no save call was made, so the user is asked for
                ' input and no result message is shown.
                If ctr = 0 Then
                    _genfun.RunScript(Me, "ShowError('Warning' , 'Please enter values')", True)
                    Exit Sub
                End If
            Else
                ' The repeater holds the rows bound by the last Show. An empty repeater means
                ' nothing was loaded, or Clear emptied it.
                If rptEclaimSettings.Items.Count > 0 Then
                    With rptEclaimSettings
                        For i As Integer = 0 To rptEclaimSettings.Items.Count - 1
                            singleeclaimsettings = New EclaimSettingsDto
                            ' Each row's parameter id comes from its label and its edited value
                            ' from its textbox, with single quotes stripped from both.
                            singleeclaimsettings.PARAMID = CType(.Items(i).FindControl("lblParamid"), Label).Text.Trim().Replace("'", "")
                            singleeclaimsettings.PARAMVALUE = CType(.Items(i).FindControl("txtParamvalue"), TextBox).Text.Trim().Replace("'", "")
                            listEclaimSettingsDto.Add(singleeclaimsettings)
                        Next
                    End With
                    ' All rows go in one call, and the hospital is not passed, since each DTO
                    ' carries only an id and a value.
                    result = _eclaimBLL.UpdateEclaimSettings(listEclaimSettingsDto)
                Else
                    _genfun.RunScript(Me, "ShowError('Warning' , 'Nothing to save')", True)
                    Exit Sub
                End If
            End If

            ' Success for "OTHERS" needs all five flags True. Example: slots 1 and 3 filled, slot
            ' 3's save fails, so success3 is False and "Failed to save" appears. The inputs are
            ' kept because ClearValues runs only on success.
            If ddlEclaimType.SelectedValue.Trim() = "OTHERS" Then
                If success1 = True And success2 = True And success3 = True And success4 = True And success5 = True Then
                    _genfun.RunScript(Me, "ShowError('Info' , 'Data saved successfully')", True)
                    _genfun.RunScript(Me, "SetDataTable();", True)

                    ClearValues()
                Else
                    _genfun.RunScript(Me, "ShowError('Error' , 'Failed to save')", True)
                    _genfun.RunScript(Me, "SetDataTable();", True)
                End If
            Else
                If result = True Then
                    _genfun.RunScript(Me, "ShowError('Info' , 'Data saved successfully')", True)
                    _genfun.RunScript(Me, "SetDataTable();", True)
                Else
                    _genfun.RunScript(Me, "ShowError('Error' , 'Failed to save')", True)
                    _genfun.RunScript(Me, "SetDataTable();", True)
                End If
            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Empties the five id/value pairs so the next save does not resend them; type and hospital are
    ''' left as they are.
    ''' </summary>
    Private Function ClearValues()
        txtpId1.Value = ""
        txtpId2.Value = ""
        txtpId3.Value = ""
        txtpId4.Value = ""
        txtpId5.Value = ""

        txtpvalue1.Value = ""
        txtpvalue2.Value = ""
        txtpvalue3.Value = ""
        txtpvalue4.Value = ""
        txtpvalue5.Value = ""
    End Function
End Class
