''' <summary>
''' Holds one record as auto-implemented properties with no validation: identifiers, names and
''' location, a report number and URL with an untyped rpt object, contact addresses, five Trans
''' fields stored as strings, and lists of nested Authority and Insurance records. The nested
''' classes each hold three strings, and both list properties stay Nothing until a caller assigns
''' them.
''' </summary>
Public Class Entry
    Public Property DOTNr As String
    Public Property Prefix As String
    Public Property DocketNr As String
    Public Property LegalName As String
    Public Property DBA As String
    Public Property City As String
    Public Property State As String
    Public Property rptNr As String
    Public Property rptUrl As String
    Public Property rpt As Object
    Public Property BusinessAddr As String
    Public Property BusinessPhone As String
    Public Property MailAddress As String
    Public Property UndeliverableMail As String
    Public Property TransProperty As String
    Public Property TransPassengers As String
    Public Property TransHouseholdGoods As String
    Public Property TransPrivate As String
    Public Property TransEnterprise As String
    Public Property Authorities As List(Of Authority)
    Public Property Insurances As List(Of Insurance)

    Public Class Authority
        Public Property AuthorityType As String
        Public Property AuthorityStatus As String
        Public Property ApplicationPending As String
    End Class
    Public Class Insurance
        Public Property InsType As String
        Public Property InsRequired As String
        Public Property InsOnFile As String

    End Class
End Class
