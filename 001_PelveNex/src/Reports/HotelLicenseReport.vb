''' <summary>
''' Hotel licences of the properties (VS.Report_HotelLicenses), under the company's contact details
''' (txtContactDetails).
''' </summary>
Public Class HotelLicenseReport

End Class
