' Writes the stand-in data tables that the selection screen reads with FileGet, in the layouts of
' M01Record and M04Record (InitialDataValue.vb): little-endian Int32, ASCII strings padded
' with spaces to their fixed length, and Doubles. The values are this project's own: saturation
' properties from a two-point Clausius-Clapeyron fit of each refrigerant's pressure, linear liquid
' density and heat, an ideal-gas vapour density and Watson's rule for the latent heat; products
' with made-up models, sizes and rated capacities. Usage: MakeData <output folder>
Imports System.IO
Imports System.Text

Module Program

    ' Name, bubble and dew boiling points at 0.101325 MPa (°C), bubble and dew pressure at 40 °C
    ' (MPa absolute), critical temperature (°C), liquid density at 0 and 40 °C (kg/m³), liquid
    ' heat capacity (kJ/kg K), latent heat at 0 °C (kJ/kg), molar mass (g/mol).
    Private ReadOnly Refrigerants As Double()() = {
        New Double() {-40.8, -40.8, 1.534, 1.534, 96.1, 1281, 1131, 1.17, 205, 86.5},
        New Double() {-26.1, -26.1, 1.017, 1.017, 101.1, 1295, 1147, 1.34, 199, 102.0},
        New Double() {-46.5, -45.8, 1.83, 1.82, 72.1, 1149, 964, 1.38, 161, 97.6},
        New Double() {-43.6, -36.6, 1.74, 1.52, 86.0, 1240, 1081, 1.42, 211, 86.2},
        New Double() {-51.4, -51.4, 2.42, 2.42, 71.3, 1170, 979, 1.55, 221, 72.6},
        New Double() {-45.9, -39.8, 1.82, 1.62, 83.7, 1220, 1050, 1.4, 190, 86.3},
        New Double() {-46.0, -39.9, 1.8, 1.6, 81.5, 1210, 1040, 1.4, 190, 87.2},
        New Double() {-44.7, -37.6, 1.76, 1.55, 86.5, 1230, 1070, 1.45, 205, 79.1}}
    Private ReadOnly Names As String() = {"R22", "R134a", "R404A", "R407C", "R410A", "R448A", "R449A", "R407H"}

    Sub Main(ByVal args As String())
        WriteRefrigerants(Path.Combine(args(0), "Refrigerant.bin"))
        WriteProducts(Path.Combine(args(0), "Product.bin"))
    End Sub

    ''' <summary>Pressure in MPa absolute from ln P = A - B / T through the boiling point and 40 °C.</summary>
    Private Function Saturation(ByVal t As Double, ByVal boiling As Double, ByVal p40 As Double) As Double
        Dim b As Double = Math.Log(p40 / 0.101325) / (1 / (boiling + 273.15) - 1 / 313.15)
        Return 0.101325 * Math.Exp(b * (1 / (boiling + 273.15) - 1 / (t + 273.15)))
    End Function

    Private Sub WriteRefrigerants(ByVal file As String)
        Dim id As Integer = 0
        Using w As New BinaryWriter(System.IO.File.Create(file))
            For r As Integer = 0 To Names.Length - 1
                Dim d As Double() = Refrigerants(r)
                For step10 As Integer = -700 To 550 Step 5
                    Dim t As Double = step10 / 10
                    Dim kelvin As Double = t + 273.15
                    Dim latent As Double = d(8) * ((d(4) - t) / d(4)) ^ 0.38
                    Dim dew As Double = Math.Round(Saturation(t, d(1), d(3)), 4)
                    Dim liquidHeat As Double = Math.Round(200 + d(7) * t, 2)
                    Dim liquidEntropy As Double = Math.Round(1 + d(7) * Math.Log(kelvin / 273.15), 4)
                    id += 1
                    w.Write(id)
                    w.Write(Fixed(Names(r), 20))
                    For Each value As Double In {t, Math.Round(Saturation(t, d(0), d(2)), 4), dew,
                                                 Math.Round(d(5) + (d(6) - d(5)) * t / 40, 2),
                                                 Math.Round(dew * 1000000.0 * d(9) / (0.85 * 8314.46 * kelvin), 3),
                                                 liquidHeat, Math.Round(liquidHeat + latent, 2),
                                                 liquidEntropy, Math.Round(liquidEntropy + latent / kelvin, 4)}
                        w.Write(value)
                    Next
                Next
            Next
        End Using
    End Sub

    Private Function Fixed(ByVal text As String, ByVal length As Integer) As Byte()
        Return Encoding.ASCII.GetBytes(text.PadRight(length))
    End Function

    Private Sub WriteProducts(ByVal file As String)
        ' Series, number, size code, sub sizes and rated capacity (kW) at Te -10 °C.
        Dim sizes As Object()() = {
            New Object() {"TXA", 1, "Q24", "", 2.5},
            New Object() {"TXA", 2, "H34", "24", 5.0},
            New Object() {"TXB", 3, "N45", "34 46", 8.0},
            New Object() {"TXB", 4, "Q46", "45 56 57", 12.0},
            New Object() {"TXC", 5, "H57", "56", 18.0},
            New Object() {"TXC", 6, "N79", "57 A1", 28.0},
            New Object() {"TXC", 7, "QA1", "A2 A3 A4", 40.0}}
        Dim id As Integer = 0
        Using w As New BinaryWriter(System.IO.File.Create(file))
            For Each name As String In Names
                For Each key As String In {"F", "Y"}
                    For Each size As Object() In sizes
                        Dim subs As String() = CStr(size(3)).Split(" "c)
                        id += 1
                        w.Write(id)
                        For Each text As String In {name, CStr(size(0)), CStr(size(0)) & "E"}
                            w.Write(Fixed(text, 10))
                        Next
                        w.Write(0.0)
                        w.Write(CDbl(size(1)))
                        For Each text As String In {CStr(size(2)), subs(0), If(subs.Length > 1, subs(1), ""), If(subs.Length > 2, subs(2), ""), "", key}
                            w.Write(Fixed(text, 10))
                        Next
                        ' D12 to D31: orifice (times 0.001), angle (halved), the two lift coefficients,
                        ' one unused, then the rated capacity for each 5 °C band from Te 10 down to -60.
                        For Each value As Double In {2000.0, 60.0, 0.0, 5.0, 0.0}
                            w.Write(value)
                        Next
                        For band As Integer = 0 To 14
                            w.Write(Math.Round(CDbl(size(4)) * (1.25 - 0.06 * band), 3))
                        Next
                    Next
                Next
            Next
        End Using
    End Sub

End Module
