Imports MobileAdmin.My.Resources

Public Class ResourceTests
    ' The report-layout rules read their messages through My.Resources.ResCommon_text, whose
    ' resources are embedded under the base name "SD.ResCommon_text".
    <Fact>
    Public Sub ReportLayoutMessagesComeFromTheEmbeddedResources()
        Assert.Equal("Report Title cannot be empty", ResCommon_text.ReportTitleCannotBeEmpty)
        Assert.Equal("Alternative Sub Report Path cannot be empty", ResCommon_text.AltSubReportPathCannotBeEmpty)
    End Sub
End Class
