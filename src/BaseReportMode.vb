Namespace CylazaFx40.Sysatro.CAS.Core.AppRoot

    ''' <summary>
    ''' Base page of the reports: the report pages inherit it.
    ''' </summary>
    Public Class BaseReportMode
        Inherits System.Web.UI.Page

    End Class

End Namespace
