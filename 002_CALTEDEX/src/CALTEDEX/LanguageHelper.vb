Namespace CALTEDEX
Module LanguageHelper
    '切换界面语言：设置线程的界面区域，并把该区域的窗体资源重新应用到窗体及其控件
    Public Sub SetLanguage(ByVal languageName As String, ByVal form As Form)
        ' CultureInfo throws for an unknown name, before any resource is touched.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(languageName)
        '窗体没有资源(界面在代码中设置)时无可应用
        If form.GetType().Assembly.GetManifestResourceInfo(form.GetType().FullName & ".resources") Is Nothing Then Exit Sub
        Dim resources As New ComponentModel.ComponentResourceManager(form.GetType())
        ' "$this" is the key under which the designer stores the form's own properties.
        resources.ApplyResources(form, "$this")
        ApplyControls(resources, form.Controls)
    End Sub

    ''' <summary>
    ''' The recursion reaches controls inside group boxes and panels too, and each control's
    ''' resources are keyed by its Name.
    ''' </summary>
    Private Sub ApplyControls(ByVal resources As ComponentModel.ComponentResourceManager, ByVal controls As Control.ControlCollection)
        For Each ctl As Control In controls
            resources.ApplyResources(ctl, ctl.Name)
            ApplyControls(resources, ctl.Controls)
        Next
    End Sub
End Module
End Namespace
