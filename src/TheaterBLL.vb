Imports System.Configuration
Imports System.Data.Common

Namespace Cylaza.Sysatro.CAS.Domain
    Public Class TheaterBLL

        ' The surgery requests that the filter selects; the filter begins with "and".
        Public Function GetSurgeryPendingReportData(filter As String) As DataTable
            ' The providerName given with the Theatre connection string chooses the ADO.NET
            ' factory, and every object below comes from that factory.
            Dim setting = ConfigurationManager.ConnectionStrings("Theatre")
            Dim factory = DbProviderFactories.GetFactory(setting.ProviderName)
            Dim table As New DataTable
            Using connection = factory.CreateConnection()
                connection.ConnectionString = setting.ConnectionString
                Dim adapter = factory.CreateDataAdapter()
                adapter.SelectCommand = connection.CreateCommand()
                ' WHERE 1 = 1 lets the filter be appended as it arrives, starting with "and", and
                ' an empty filter selects every row.
                adapter.SelectCommand.CommandText = "SELECT RQ_SURDATE, PT_NO, PTC_PTNAME, IP_NO, PTN_YEARAGE, PTC_SEX, STC_DESC, ANC_DESC, NSC_DESC, BDC_NO" _
                    & " FROM TH_SURGERY_REQUEST WHERE 1 = 1 " & filter
                ' Fill opens the closed connection and closes it again, and the table keeps its
                ' rows in memory after the connection is disposed.
                adapter.Fill(table)
            End Using
            Return table
        End Function
    End Class
End Namespace
