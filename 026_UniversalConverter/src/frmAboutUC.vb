Public Class frmAboutUC

    Private Sub frmAboutUC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Information about the program.
        '=============================================
        Me.ProductNameLabel.Text = AppInstances.GetCoInstance().Info.ProductName
        Me.VersionLabel.Text = "V" & AppUtilities.GetVersionString()
        Me.CopyrightLabel.Text = "Copyright © " & Now.Year.ToString.Substring(2, 2) & ", Bluefield Software."

        Me.TotalConversionsLabel.Text = ConversionManager.GetConversionCount().ToString & " out of " & ConversionManager.GetConvertFromCount().ToString & " days left before the trial version expires."
        '=============================================

        'Information about the licensed user.
        '=============================================
        If DateSource.GetLicenseAuthor() = String.Empty Then
            ' Trial text is shown only when GetLicenseAuthor returns String.Empty; otherwise the
            ' returned name is added to the license sentence.
            Me.LicenseLabel.Text = "This is a Trial Version..."
        Else
            Me.LicenseLabel.Text = "This copy of Universal Converter is licensed to " & DateSource.GetLicenseAuthor()
        End If
        '=============================================

        'Load the assemblies current used by this program.
        '=========================================
        AppUtilities.LoadAssemblyList(AssembliesList)
        '=========================================

        'Load all the current plugins that are being used by this program.
        '=========================================
        AppUtilities.LoadPluginList(PluginsList)
        '=========================================

        'Load the Technical information table.
        '=============================================
        AppUtilities.ShowSystemInfo(TechnicalList)
        '=============================================

        MoreInfoButton.Checked = False
        ' The tabs are hidden here directly because setting Checked to False raises CheckedChanged
        ' only if the button was checked, so the handler below may not run at load.
        PluginsTab.PageVisible = False
        AssembliesTab.PageVisible = False
        TechnicalTab.PageVisible = False
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub MoreInfoButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreInfoButton.CheckedChanged
        ' All three detail tabs follow the button state, so they are always shown or hidden as a
        ' group.
        If MoreInfoButton.Checked = True Then
            PluginsTab.PageVisible = True
            AssembliesTab.PageVisible = True
            TechnicalTab.PageVisible = True
        Else
            PluginsTab.PageVisible = False
            AssembliesTab.PageVisible = False
            TechnicalTab.PageVisible = False
        End If
    End Sub
End Class
