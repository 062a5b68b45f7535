Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Imports CylazaFx40.Sysatro.CAS.Core.AppRoot
Imports CylazaFx40.Sysatro.CAS.Core.Util
Imports CylazaFx40.Sysatro.CAS.Core.DataModels
Imports CylazaFx40.Sysatro.CAS.Domain.DataAccess.EF
Imports CylazaFx40.Sysatro.CAS.Domain.DataAccess.SP
Imports CylazaFx40.Sysatro.CAS.Domain.Util
Imports CylazaFx40.Sysatro.CAS.Domain.DataAccess.UserPersonalization
Imports CylazaFx40.Sysatro.CAS.Domain.DataAccess.PF

Partial Public Class PF_PFDeptWisePsiReport
    Inherits BaseReportMode

End Class
