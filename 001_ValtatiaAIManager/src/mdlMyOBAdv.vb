Imports System.ServiceModel

''' <summary>
''' Reads lists from MYOB Advanced for the MYOB ADVANCED forms, with the settings frmMyOBAdvAPI saves.
''' </summary>
Module mdlMyOBAdv

    ''' <summary>
    ''' Logs in, reads every record of the entity's kind (fields the entity sets filter them), logs
    ''' out, and answers the records as a table with one column per field named.
    ''' </summary>
    Friend Function MyOBAdvGetList(entity As MyOBElsaNo.Entity, strFields() As String) As DataTable
        ' The same binding as Test API in frmMyOBAdvAPI: the session cookie from Login rides on later calls.
        Dim binding As New BasicHttpBinding()
        binding.AllowCookies = True
        binding.MaxReceivedMessageSize = 655360000
        binding.MaxBufferSize = 655360000
        binding.Security.Mode = BasicHttpSecurityMode.Transport
        Dim cSOAP As New MyOBElsaNo.DefaultSoapClient(binding, New EndpointAddress(g_AppSettings.MyobAdvWSEndpointURL))

        cSOAP.Login(g_AppSettings.MyobAdvAPIUsername, g_AppSettings.MyobAdvAPIPass, g_AppSettings.MyobAdvCompanyName, g_AppSettings.MyobAdvBranchName, "")
        Try
            Dim records() As MyOBElsaNo.Entity = cSOAP.GetList(entity)

            Dim t As New DataTable()
            For Each strField As String In strFields
                ' Each field is a wrapper (StringValue, DecimalValue...) whose Value gives the column's type.
                Dim valueType As Type = entity.GetType().GetProperty(strField).PropertyType.GetProperty("Value").PropertyType
                t.Columns.Add(strField, If(Nullable.GetUnderlyingType(valueType), valueType))
            Next
            For Each record As MyOBElsaNo.Entity In records
                Dim row As DataRow = t.NewRow()
                For Each strField As String In strFields
                    Dim wrapper As Object = record.GetType().GetProperty(strField).GetValue(record, Nothing)
                    Dim value As Object = If(wrapper Is Nothing, Nothing, wrapper.GetType().GetProperty("Value").GetValue(wrapper, Nothing))
                    row(strField) = If(value, DBNull.Value)
                Next
                t.Rows.Add(row)
            Next
            Return t
        Finally
            cSOAP.Logout()
            cSOAP.Close()
        End Try
    End Function

End Module
