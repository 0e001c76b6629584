' Stand-in for Neodynamic BarcodeProfessional (outside library, not served by any registry): draws
' Code with ZXing.Net. The linear symbology the program asks for is drawn as Code 128.
Namespace Neodynamic.SDK.Barcode

    Public Enum Symbology
        Code128 = 5
    End Enum

    Public Class BarcodeProfessional
        Public Shared LicenseOwner As String
        Public Shared LicenseKey As String

        Public Property Symbology As Symbology = Symbology.Code128
        Public Property Code As String
        Public Property DisplayCode As Boolean = True

        Public Function GetBarcodeImage() As Image
            Dim w As New ZXing.BarcodeWriter
            w.Format = ZXing.BarcodeFormat.CODE_128
            w.Options = New ZXing.Common.EncodingOptions With {.Height = 60, .Margin = 10, .PureBarcode = Not DisplayCode}
            Return w.Write(Code)
        End Function
    End Class
End Namespace
