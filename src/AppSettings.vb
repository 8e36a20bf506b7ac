''' <summary>
''' The program's settings. OnlineSzamla.config is this class serialised; Utils.Initparams reads it
''' into My.Settings.OnlineSzamlaSettings and UIUtils.Settings edits and saves it.
''' </summary>
Public Class AppSettings
    ' The NAV technical user.
    Public Property login As String = ""
    Public Property password As String = ""
    Public Property taxNumber As String = ""
    Public Property signKey As String = ""
    Public Property exchangeKey As String = ""
    ' The software data sent in every request (NAV's SoftwareType).
    Public Property softwareId As String = ""
    Public Property softwareName As String = "OnlineSzamla"
    Public Property softwareOperation As SoftwareOperationType = SoftwareOperationType.LOCAL_SOFTWARE
    Public Property softwareMainVersion As String = "3.0"
    Public Property softwareDevName As String = ""
    Public Property softwareDevContact As String = ""
    Public Property softwareDevCountryCode As String = "HU"
    Public Property softwareDevTaxNumber As String = ""
    Public Property tesztUsed As Boolean = True
    ' proxyUsed: 0 no proxy, 1 the Windows login, any other value the stored account.
    Public Property proxy As String = ""
    Public Property proxyUsed As Integer = 0
    Public Property proxyAccount As String = ""
    Public Property proxyPassword As String = ""
    Public Property proxyLocalBypass As Boolean = True
    Public Property XSDFilePath As String = "C:\XML\invoiceData.xsd"
    Public Property navAddress As String = "https://api.onlineszamla.nav.gov.hu/invoiceService/v3/"
    Public Property navTestAddress As String = "https://api-test.onlineszamla.nav.gov.hu/invoiceService/v3/"
    Public Property connectionString As String = "Data Source=dbserver.example\sqlexpress;Initial Catalog=invoicedb2021;Integrated Security=True"
    ' The dictionary folder; dictionary names are appended to it, so it ends with a backslash.
    Public Property invoiceDefsPath As String = "C:\XML\"
End Class
