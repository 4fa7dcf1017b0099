Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PageTests
    <Fact>
    Public Sub OpeningListsHospitalsFromTheDatabaseAndTheTypes()
        Dim page As New PageClient()
        Dim hospitals As String() = PageClient.Query("SELECT MH_CODE || '=' || MHC_DESC FROM MST_HOSPITAL ORDER BY MH_CODE")
        Assert.Equal(3, hospitals.Length)
        Assert.Equal({"0=--Select--"}.Concat(hospitals), page.Options("DdlHospital"))
        Assert.Equal({"=--Select--", "ERX=ERx/Claim", "ERXPH=ERx-Pharmacy", "EAUTH=E-Authorization", "CEED=CEED", "PBM=PBM", "AVMERE=AVMERE", "INS=InsuranceValidator"}, page.Options("ddlEclaimType"))
    End Sub
End Class
