''' <summary>
''' Loads two catalogs, fiscal regimes and payment forms, as lists of string-property records and
''' keeps each list in a local cache under its catalog name for 60. The list getters check the cache
''' first and, on a miss, read that catalog's own XML file and cache the result. The single-item
''' lookups search those cached lists by code. WriteCatalogs2Cache can instead prefill both entries
''' from one combined XML file, but it only fills keys that are not already cached.
''' </summary>
Public Class DBCatalogos
    Public Class c_RegimenFiscal
        Public Property c_RegimenFiscal As String
        Public Property Descripcion As String
        Public Property Fisica As String
        Public Property Moral As String
    End Class
    Public Class c_FormaPago
        Public Property c_FormaPago As String
        Public Property Descripcion As String
        Public Property Bancarizado As String
        Public Property Numero_de_operacion As String
        Public Property RFC_del_Emisor_de_la_cuenta_ordenante As String
        Public Property Cuenta_Ordenante As String
        Public Property Patron_para_cuenta_ordenante As String
        Public Property RFC_del_Emisor_Cuenta_de_Beneficiario As String
        Public Property Cuenta_de_Benenficiario As String
        Public Property Patron_para_cuenta_Beneficiaria As String
        Public Property Tipo_Cadena_Pago As String
        Public Property Nombre_del_Banco_emisor_de_la_cuenta_ordenante_en_caso_de_extranjero As String
    End Class

    Public Shared Function GetRegimenFiscales() As List(Of c_RegimenFiscal)
        ' This key must match the one WriteCatalogs2Cache uses, so that either path fills the same
        ' entry.
        Dim lista As List(Of c_RegimenFiscal) = CacheLocal.GetItem("c_RegimenFiscal")

        If (lista Is Nothing) Then
            lista = Com.XmlTable2List(Of c_RegimenFiscal)(Com.XmlCatalogsPath & "c_RegimenFiscal.xml")
            ' Once this entry expires, the next call rereads the file.
            CacheLocal.AddItem("c_RegimenFiscal", lista, 60)
        End If

        Return lista
    End Function

    Public Shared Function GetFormasPago() As List(Of c_FormaPago)
        Dim lista As List(Of c_FormaPago) = CacheLocal.GetItem("c_FormaPago")

        If (lista Is Nothing) Then
            lista = Com.XmlTable2List(Of c_FormaPago)(Com.XmlCatalogsPath & "c_FormaPago.xml")
            CacheLocal.AddItem("c_FormaPago", lista, 60)
        End If

        Return lista
    End Function

    Public Shared Function GetRegimenFiscal(ByVal c_RegimenFiscal As String) As c_RegimenFiscal
        ' Returns Nothing when no record's code equals the converted argument, as List.Find does.
        Return GetRegimenFiscales().Find(Function(x) x.c_RegimenFiscal = Com.CStr2(c_RegimenFiscal, ""))
    End Function

    Public Shared Function GetFormaPago(ByVal c_FormaPago As String) As c_FormaPago
        Return GetFormasPago().Find(Function(x) x.c_FormaPago = Com.CStr2(c_FormaPago, ""))
    End Function

    Public Shared Sub WriteCatalogs2Cache(ByVal xmlFile As String)
        Try
            Using dsTable As New DataSet
                dsTable.ReadXml(xmlFile)

                ' vTemp is reused for both catalogs and reassigned before each check.
                Dim vTemp As Object = Nothing

                vTemp = CacheLocal.GetItem("c_FormaPago")
                If vTemp Is Nothing Then
                    ' Filling only on a miss means a list already cached by GetFormasPago is kept
                    ' unchanged.
                    vTemp = Com.DataTable2List(Of c_FormaPago)(dsTable.Tables.Item("c_FormaPago"))
                    CacheLocal.AddItem("c_FormaPago", vTemp, 60)
                End If

                vTemp = CacheLocal.GetItem("c_RegimenFiscal")
                If vTemp Is Nothing Then
                    vTemp = Com.DataTable2List(Of c_RegimenFiscal)(dsTable.Tables.Item("c_RegimenFiscal"))
                    CacheLocal.AddItem("c_RegimenFiscal", vTemp, 60)
                End If
            End Using
        Catch ex As Exception
            ' Failures are handed to the error handler and not rethrown, so on failure an empty
            ' entry stays empty and later getters fall back to the per-catalog files.
            Com.ErrHandler(ex)
        End Try
    End Sub
End Class
