' Stand-in for the TecDoc catalogue web service (TecDocProxy.TecdocToCatService, the web reference
' that 046's frmVozidloTecDoc calls): the three vehicle look-ups it uses, answered from the
' catalogue file vehicles.txt embedded in this assembly (manufacturers, models and engines of
' a vehicle type), filtered as the requests ask.

Namespace TecDocProxy

    Public Class TecdocToCatService

        Private Shared iRows As List(Of String())

        Private Shared Function Rows() As List(Of String())
            If iRows Is Nothing Then
                Dim l As New List(Of String())
                Using s = GetType(TecdocToCatService).Assembly.GetManifestResourceStream("TecDoc.vehicles.txt"), r As New IO.StreamReader(s, Text.Encoding.UTF8)
                    Do
                        Dim line As String = r.ReadLine()
                        If line Is Nothing Then Exit Do
                        If line.Length > 0 AndAlso Not line.StartsWith("#") Then l.Add(line.Split(ControlChars.Tab))
                    Loop
                End Using
                iRows = l
            End If
            Return iRows
        End Function

        Private Shared Function Year(ByVal s As String) As Integer?
            Dim i As Integer
            If Integer.TryParse(s, i) Then Return i
            Return Nothing
        End Function

        Public Function getVehicleManufacturers2(ByVal request As VehicleManufacturers2Request) As VehicleManufacturers2Response
            Dim recs = Rows().Where(Function(r) CInt(r(0)) = request.carType).GroupBy(Function(r) r(1)).Select(Function(g) New VehicleManufacturers2Record With {.manuId = CLng(g.Key), .manuName = g.First()(2)}).OrderBy(Function(m) m.manuName).ToArray()
            Return New VehicleManufacturers2Response With {.data = New VehicleManufacturers2RecordSeq With {.array = recs}}
        End Function

        Public Function getVehicleModels2(ByVal request As VehicleModels2Request) As VehicleModels2Response
            Dim recs = Rows().Where(Function(r) CInt(r(0)) = request.carType AndAlso CLng(r(1)) = request.manuId).GroupBy(Function(r) r(3)).Select(Function(g) New VehicleModels2Record With {.modelId = CLng(g.Key), .modelname = g.First()(4), .yearOfConstrFrom = Year(g.First()(5)), .yearOfConstrTo = Year(g.First()(6))}).ToArray()
            Return New VehicleModels2Response With {.data = New VehicleModels2RecordSeq With {.array = recs}}
        End Function

        ''' <summary>favouredList 1 asks for favoured engines only; this catalogue marks none, so only 0 lists them.</summary>
        Public Function getVehicleSimplifiedSelection4(ByVal request As VehicleSimplifiedSelectionRequest) As VehicleSimplifiedSelection4Response
            Dim recs As New List(Of VehicleSimplifiedSelection4Record)
            If request.favouredList.GetValueOrDefault = 0 Then
                For Each r In Rows().Where(Function(x) x(0) = request.carType AndAlso CLng(x(1)) = request.manuId AndAlso CLng(x(3)) = request.modId)
                    Dim codes = r(11).Split(" "c).Select(Function(c) New MotorCodesByCarIdRecord With {.motorCode = c}).ToArray()
                    recs.Add(New VehicleSimplifiedSelection4Record With {
                        .motorCodes = New MotorCodesByCarIdRecordSeq With {.array = codes},
                        .carDetails = New VehicleSimplifiedSelectionRecord With {.carId = CLng(r(7)), .carName = r(8), .powerHpFrom = Year(r(9)), .powerKwFrom = Year(r(10)), .yearOfConstrFrom = Year(r(5)), .yearOfConstrTo = Year(r(6))}})
                Next
            End If
            Return New VehicleSimplifiedSelection4Response With {.data = New VehicleSimplifiedSelection4RecordSeq With {.array = recs.ToArray()}}
        End Function

    End Class

    Public Class VehicleManufacturers2Request
        Public Property provider As Integer
        Public Property lang As String
        Public Property countriesCarSelection As String
        Public Property countryGroupFlag As Boolean
        Public Property evalFavor As Boolean
        Public Property carType As Integer
        Public Property favouredList As Integer?
    End Class

    Public Class VehicleManufacturers2Record
        Public Property manuId As Long?
        Public Property manuName As String
    End Class

    Public Class VehicleManufacturers2RecordSeq
        Public Property array As VehicleManufacturers2Record() = {}
    End Class

    Public Class VehicleManufacturers2Response
        Public Property data As New VehicleManufacturers2RecordSeq
    End Class

    Public Class VehicleModels2Request
        Public Property provider As Integer
        Public Property lang As String
        Public Property countriesCarSelection As String
        Public Property countryGroupFlag As Boolean
        Public Property evalFavor As Boolean
        Public Property manuId As Long
        Public Property carType As Integer
        Public Property favouredList As Integer?
    End Class

    Public Class VehicleModels2Record
        Public Property modelId As Long?
        Public Property modelname As String
        Public Property yearOfConstrFrom As Integer?
        Public Property yearOfConstrTo As Integer?
    End Class

    Public Class VehicleModels2RecordSeq
        Public Property array As VehicleModels2Record() = {}
    End Class

    Public Class VehicleModels2Response
        Public Property data As New VehicleModels2RecordSeq
    End Class

    Public Class VehicleSimplifiedSelectionRequest
        Public Property provider As Integer
        Public Property lang As String
        Public Property countriesCarSelection As String
        Public Property countryGroupFlag As Boolean
        Public Property carType As String
        Public Property manuId As Long
        Public Property modId As Long
        Public Property linked As Boolean
        Public Property favouredList As Integer?
    End Class

    Public Class MotorCodesByCarIdRecord
        Public Property motorCode As String
    End Class

    Public Class MotorCodesByCarIdRecordSeq
        Public Property array As MotorCodesByCarIdRecord() = {}
    End Class

    Public Class VehicleSimplifiedSelectionRecord
        Public Property carId As Long?
        Public Property carName As String
        Public Property powerHpFrom As Integer?
        Public Property powerKwFrom As Integer?
        Public Property yearOfConstrFrom As Integer?
        Public Property yearOfConstrTo As Integer?
    End Class

    Public Class VehicleSimplifiedSelection4Record
        Public Property motorCodes As New MotorCodesByCarIdRecordSeq
        Public Property carDetails As New VehicleSimplifiedSelectionRecord
    End Class

    Public Class VehicleSimplifiedSelection4RecordSeq
        Public Property array As VehicleSimplifiedSelection4Record() = {}
    End Class

    Public Class VehicleSimplifiedSelection4Response
        Public Property data As New VehicleSimplifiedSelection4RecordSeq
    End Class

End Namespace
