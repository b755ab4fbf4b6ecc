' Stand-in for National Instruments Measurement Studio (analysis part): only the members WaveCall calls.
Namespace Global.NationalInstruments

    ''' <summary>A complex number; WaveCall only passes arrays of it from RealFft to DecomposeArrayPolar.</summary>
    Public Structure ComplexDouble
        ''' <summary>
        ''' Plain fields stand in for the NI type's Real and Imaginary properties, so only code in
        ''' this assembly can read or set the parts.
        ''' </summary>
        Friend Re As Double
        Friend Im As Double

        Public Shared Sub DecomposeArrayPolar(values As ComplexDouble(), ByRef magnitudes As Double(), ByRef phases As Double())
            ReDim magnitudes(values.Length - 1)
            ReDim phases(values.Length - 1)
            For i As Integer = 0 To values.Length - 1
                magnitudes(i) = System.Math.Sqrt(values(i).Re * values(i).Re + values(i).Im * values(i).Im)
                phases(i) = System.Math.Atan2(values(i).Im, values(i).Re)
            Next
        End Sub
    End Structure

    ''' <summary>Date to Double (OLE Automation date, in days) and back.</summary>
    Public Class DataConverter
        ''' <summary>
        ''' This stub handles only two conversions: a number to a Date, or any other value to an OLE
        ''' date Double through CDate. The NI converter takes many more type pairs.
        ''' </summary>
        Public Shared Function Convert(value As Object, type As Type) As Object
            If type Is GetType(Date) Then Return Date.FromOADate(CDbl(value))
            Return CDate(value).ToOADate()
        End Function
    End Class

End Namespace

Namespace Global.NationalInstruments.Analysis.Dsp

    Public Class Transforms
        ''' <summary>Discrete Fourier transform of real data of any length.</summary>
        Public Shared Function RealFft(data As Double()) As ComplexDouble()
            Dim x(data.Length - 1) As ComplexDouble
            For i As Integer = 0 To data.Length - 1 : x(i).Re = data(i) : Next
            Return Transform(x)
        End Function

        ''' <summary>Halves even lengths (radix-2 FFT) down to an odd length, which gets a plain DFT.</summary>
        Private Shared Function Transform(x As ComplexDouble()) As ComplexDouble()
            Dim n As Integer = x.Length
            Dim result(n - 1) As ComplexDouble
            If n Mod 2 = 0 Then
                Dim half As Integer = n \ 2
                Dim evens(half - 1) As ComplexDouble, odds(half - 1) As ComplexDouble
                For i As Integer = 0 To half - 1 : evens(i) = x(2 * i) : odds(i) = x(2 * i + 1) : Next
                evens = Transform(evens) : odds = Transform(odds)
                For k As Integer = 0 To half - 1
                    Dim c As Double = System.Math.Cos(-2 * System.Math.PI * k / n), s As Double = System.Math.Sin(-2 * System.Math.PI * k / n)
                    Dim tRe As Double = odds(k).Re * c - odds(k).Im * s, tIm As Double = odds(k).Re * s + odds(k).Im * c
                    result(k).Re = evens(k).Re + tRe : result(k).Im = evens(k).Im + tIm
                    result(k + half).Re = evens(k).Re - tRe : result(k + half).Im = evens(k).Im - tIm
                Next
            Else
                Dim cosTable(n - 1) As Double, sinTable(n - 1) As Double
                For i As Integer = 0 To n - 1
                    cosTable(i) = System.Math.Cos(2 * System.Math.PI * i / n) : sinTable(i) = -System.Math.Sin(2 * System.Math.PI * i / n)
                Next
                For k As Integer = 0 To n - 1
                    Dim index As Integer = 0 ' (k * i) Mod n
                    For i As Integer = 0 To n - 1
                        result(k).Re += x(i).Re * cosTable(index) - x(i).Im * sinTable(index)
                        result(k).Im += x(i).Re * sinTable(index) + x(i).Im * cosTable(index)
                        index += k
                        If index >= n Then index -= n
                    Next
                Next
            End If
            Return result
        End Function
    End Class

End Namespace

Namespace Global.NationalInstruments.Analysis.SignalGeneration

    Public Class PatternGeneration
        ''' <summary>count evenly spaced values from start to finish, both included.</summary>
        Public Shared Function Ramp(count As Integer, start As Double, finish As Double) As Double()
            Dim result(count - 1) As Double
            For i As Integer = 0 To count - 1
                result(i) = If(count = 1, start, start + (finish - start) * i / (count - 1))
            Next
            Return result
        End Function
    End Class

End Namespace

Namespace Global.NationalInstruments.Analysis.Math

    Public Enum FitMethod
        LeastSquare
    End Enum

    Public Class CurveFit
        ''' <summary>Least-squares line through (x, y): returns the fitted values; slope, intercept and mean squared error ByRef.</summary>
        Public Shared Function LinearFit(x As Double(), y As Double(), method As FitMethod, ByRef slope As Double, ByRef intercept As Double, ByRef mse As Double) As Double()
            ' The method argument is ignored, so every fit here is least squares.
            Dim n As Integer = x.Length
            Dim mx As Double = x.Average(), my As Double = y.Average()
            Dim sxy As Double = 0, sxx As Double = 0
            For i As Integer = 0 To n - 1
                sxy += (x(i) - mx) * (y(i) - my)
                sxx += (x(i) - mx) * (x(i) - mx)
            Next
            slope = If(sxx = 0, 0, sxy / sxx)
            intercept = my - slope * mx
            Dim fitted(n - 1) As Double
            mse = 0
            For i As Integer = 0 To n - 1
                fitted(i) = slope * x(i) + intercept
                mse += (y(i) - fitted(i)) ^ 2 / n
            Next
            Return fitted
        End Function
    End Class

End Namespace
