' Reacts to a new module choice by storing it in the header row, copying that module's
' profile-group flag, toggling the group column and clearing the dependent profile, parameter and
' token tables.
Imports SD.Tools.BCL
Imports MobileAdmin.VBUtilStrings
Imports SD.Tools.BCLExtensions

Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    Private Sub LookUpEditModule_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditModule.EditValueChanged
        If IsNothing(LookUpEditModule.EditValue) Then Exit Sub
        ChangeAppConfiguration()
    End Sub

    Private Sub ChangeAppConfiguration()
        GetHeaderRow()("App") = LookUpEditModule.EditValue
        ' Doubling single quotes keeps a module name with an apostrophe from breaking the filter
        ' expression.
        Dim CurModule = dtModules.Select("smod_name='" & Convert.ToString(LookUpEditModule.EditValue).Replace("'", "''") & "'")

        ' If no module matches, the header keeps its new App value but the flag, column visibility
        ' and dependent tables stay unchanged.
        If CurModule.Length > 0 Then
            GetHeaderRow()("secByProfileGrp") = CurModule(0)("smod_secByProfileGrp")
            colgrp_name.Visible = GetHeaderRow()("secByProfileGrp") = 1

            'Limpiamos las tablas dependientes
            pBLRegProfiles.MyUtil.Clear()
            BLRegProfilesGridView.RefreshData()
            pBLRegProfilesParams.MyUtil.Clear()
            pBLRegProfilesTokens.MyUtil.Clear()

        End If
    End Sub

End Class
