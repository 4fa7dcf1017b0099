Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These tests share one running server and its database, and some of them change it; the assembly
''' attribute above turns off parallel runs for that reason.
''' </summary>
Public Class PageTests
    <Fact>
    Public Sub OpeningListsHospitalsFromTheDatabaseAndTheTypes()
        Dim page As New PageClient()
        ' The expected list is read from the database rather than written out, and the count pins
        ' the seed data at three hospitals.
        Dim hospitals As String() = PageClient.Query("SELECT MH_CODE || '=' || MHC_DESC FROM MST_HOSPITAL ORDER BY MH_CODE")
        Assert.Equal(3, hospitals.Length)
        ' The hospital placeholder has value 0, while the type placeholder checked next has an
        ' empty value.
        Assert.Equal({"0=--Select--"}.Concat(hospitals), page.Options("DdlHospital"))
        Assert.Equal({"=--Select--", "ERX=ERx/Claim", "ERXPH=ERx-Pharmacy", "EAUTH=E-Authorization", "CEED=CEED", "PBM=PBM", "AVMERE=AVMERE", "INS=InsuranceValidator", "OTHERS=Others"}, page.Options("ddlEclaimType"))
    End Sub
End Class

Public Class SettingsTests
    <Fact>
    Public Sub ShowListsTheHospitalsSettingsOfTheTypeAndLocksTheType()
        ' Each test builds a new PageClient, so it gets its own cookie container and session.
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H01", "ddlEclaimType", "ERX")
        Assert.Equal(PageClient.Query("SELECT PARAMID || '=' || PARAMVALUE FROM ECLAIM_SETTINGS WHERE HO_CODE = 'H01' AND PARAMTYPE = 'ERX' ORDER BY PARAMID"), page.Rows())
        ' Pinning the count at two keeps an empty result from both sides from passing the
        ' comparison above.
        Assert.Equal(2, page.Rows().Length)
        ' Once the type select and Show button are disabled, PageClient leaves them out of later
        ' posts.
        Assert.Contains("<select name=""ddlEclaimType"" disabled=""disabled""", page.Html)
        Assert.Matches("id=""btnShow""[^>]* disabled=""disabled""", page.Html)
    End Sub

    <Fact>
    Public Sub ShowWithNoRowsOrNoTypeWarnsNoDataFound()
        Dim page As New PageClient()
        ' H03 has no ERX rows; the second case sends no type at all, leaving the empty placeholder
        ' value.
        page.Click("btnShow", "DdlHospital", "H03", "ddlEclaimType", "ERX")
        Assert.Contains("ShowError('Warning' , 'No data found')", page.Html)
        Assert.Empty(page.Rows())
        page = New PageClient()
        page.Click("btnShow", "DdlHospital", "H01")
        Assert.Contains("ShowError('Warning' , 'No data found')", page.Html)
        Assert.Empty(page.Rows())
    End Sub

    <Fact>
    Public Sub ClearResetsAndUnlocksTheTypeAndEmptiesTheList()
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H01", "ddlEclaimType", "ERX")
        page.Click("btnClear")
        Assert.Empty(page.Rows())
        ' Read from the fields of the response to Clear: the type select is back on its empty
        ' placeholder.
        Assert.Equal("", page.Fields("ddlEclaimType"))
        Assert.DoesNotContain("disabled=", page.Html)
    End Sub

    <Fact>
    Public Sub SaveStoresTheEditedValuesOfTheShownRows()
        ' Every row outside H01 and ERX, to prove that Save changed no other hospital's or type's
        ' rows.
        Dim untouched As String = "SELECT PARAMID || '=' || PARAMVALUE FROM ECLAIM_SETTINGS WHERE HO_CODE <> 'H01' OR PARAMTYPE <> 'ERX' ORDER BY PARAMID"
        Dim before As String() = PageClient.Query(untouched)
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H01", "ddlEclaimType", "ERX")
        page.Click("btnSave", "rptEclaimSettings$ctl01$txtParamvalue", "https://erx.example.org/new", "rptEclaimSettings$ctl02$txtParamvalue", "newuser")
        Assert.Contains("ShowError('Info' , 'Data saved successfully')", page.Html)
        Assert.Contains("SetDataTable();", page.Html)
        page.Click("btnClear")
        ' The hospital is not set again; its selection carries over in the fields taken from the
        ' response to Clear.
        page.Click("btnShow", "ddlEclaimType", "ERX")
        Assert.Equal({"ERX_URL_H01=https://erx.example.org/new", "ERX_USER_H01=newuser"}, page.Rows())
        Assert.Equal(before, PageClient.Query(untouched))
    End Sub

    <Fact>
    Public Sub SaveChecksTheChoicesAndReportsAFailedUpdate()
        ' A new page for each check, so only the named choice is sent; with neither choice the
        ' expected message is 'Nothing to save'.
        Assert.Contains("ShowError('Warning' , 'Please select any hospital')", New PageClient().Click("btnSave", "ddlEclaimType", "ERX"))
        Assert.Contains("ShowError('Warning' , 'Please select any type')", New PageClient().Click("btnSave", "DdlHospital", "H01"))
        Assert.Contains("ShowError('Warning' , 'Nothing to save')", New PageClient().Click("btnSave"))
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H02", "ddlEclaimType", "ERX")
        ' Save runs while the database is a folder, so the update fails and the page reports an
        ' error instead of failing the request.
        PageClient.WithoutDatabase(Sub() page.Click("btnSave"))
        Assert.Contains("ShowError('Error' , 'Failed to save')", page.Html)
    End Sub

    <Fact>
    Public Sub AnExceptionInAHandlerIsLoggedAndThePageStillAnswers()
        Dim log As String = Path.Combine(PageClient.Site, "App_Data", "ErrorLog.txt")
        ' Removing the log first means the read below sees only this test's entry.
        File.Delete(log)
        Dim page As New PageClient()
        PageClient.WithoutDatabase(Sub() page.Click("btnShow", "DdlHospital", "H01", "ddlEclaimType", "ERX"))
        ' The page still renders its form although loading the settings threw.
        Assert.Contains("<select name=""DdlHospital""", page.Html)
        Assert.Contains("Method : LoadSettings , Exception: ", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub SaveOfOthersStoresTheNewPairsForTheHospital()
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H03", "ddlEclaimType", "OTHERS")
        Assert.Contains("SetDataTable();", page.Html)
        ' The quote typed into the second PARAMID is expected to be absent from the stored key,
        ' and both pairs are stored under H03 with type OTHERS.
        page.Click("btnSave", "txtpId1", "NEW_URL_H03", "txtpvalue1", "https://new.example.org", "txtpId2", "NEW_'KEY_H03", "txtpvalue2", "k1")
        Assert.Contains("ShowError('Info' , 'Data saved successfully')", page.Html)
        Assert.Equal({"NEW_KEY_H03=k1=H03=OTHERS", "NEW_URL_H03=https://new.example.org=H03=OTHERS"}, PageClient.Query("SELECT PARAMID || '=' || PARAMVALUE || '=' || HO_CODE || '=' || PARAMTYPE FROM ECLAIM_SETTINGS WHERE PARAMID LIKE 'NEW%' ORDER BY PARAMID"))
        ' After a successful save, all four input boxes come back empty.
        Assert.Equal("", page.Fields("txtpId1") & page.Fields("txtpvalue1") & page.Fields("txtpId2") & page.Fields("txtpvalue2"))
    End Sub

    <Fact>
    Public Sub SaveOfOthersAsksForValuesAndKeepsTheInputsWhenAPairFails()
        Dim page As New PageClient()
        page.Click("btnShow", "DdlHospital", "H02", "ddlEclaimType", "OTHERS")
        Assert.Contains("ShowError('Warning' , 'Please enter values')", page.Click("btnSave"))
        ' PBM_URL_H02 already has a row, so this insert is expected to fail; the inputs are kept
        ' and the stored value stays as it was.
        page.Click("btnSave", "txtpId3", "PBM_URL_H02", "txtpvalue3", "duplicate")
        Assert.Contains("ShowError('Error' , 'Failed to save')", page.Html)
        Assert.Equal("PBM_URL_H02=duplicate", page.Fields("txtpId3") & "=" & page.Fields("txtpvalue3"))
        Assert.Equal({"https://pbm.example.org/h02"}, PageClient.Query("SELECT PARAMVALUE FROM ECLAIM_SETTINGS WHERE PARAMID = 'PBM_URL_H02'"))
    End Sub
End Class
