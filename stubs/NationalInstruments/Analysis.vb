' Stand-in for National Instruments Measurement Studio (analysis part): only the members WaveCall calls.
Namespace Global.NationalInstruments

    ''' <summary>A complex number; WaveCall only passes arrays of it from RealFft to DecomposeArrayPolar.</summary>
    Public Structure ComplexDouble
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
        Public Shared Function Convert(value As Object, type As Type) As Object
            If type Is GetType(Date) Then Return Date.FromOADate(CDbl(value))
            Return CDate(value).ToOADate()
        End Function
    End Class

End Namespace

Namespace Global.NationalInstruments.Analysis.Dsp

    Public Class Transforms
        ''' <summary>Discrete Fourier transform of real data of any length (radix-2 FFT when the length is a power of two).</summary>
        Public Shared Function RealFft(data As Double()) As ComplexDouble()
            Dim n As Integer = data.Length
            Dim result(n - 1) As ComplexDouble
            If n > 0 AndAlso (n And (n - 1)) = 0 Then
                Dim bits As Integer = 0
                While (1 << bits) < n : bits += 1 : End While
                For i As Integer = 0 To n - 1
                    Dim r As Integer = 0
                    For b As Integer = 0 To bits - 1
                        If (i And (1 << b)) <> 0 Then r = r Or (1 << (bits - 1 - b))
                    Next
                    result(r).Re = data(i)
                Next
                Dim size As Integer = 2
                While size <= n
                    Dim angle As Double = -2 * System.Math.PI / size
                    For start As Integer = 0 To n - 1 Step size
                        For k As Integer = 0 To size \ 2 - 1
                            Dim c As Double = System.Math.Cos(angle * k), s As Double = System.Math.Sin(angle * k)
                            Dim a As ComplexDouble = result(start + k), b2 As ComplexDouble = result(start + k + size \ 2)
                            Dim tRe As Double = b2.Re * c - b2.Im * s, tIm As Double = b2.Re * s + b2.Im * c
                            result(start + k).Re = a.Re + tRe : result(start + k).Im = a.Im + tIm
                            result(start + k + size \ 2).Re = a.Re - tRe : result(start + k + size \ 2).Im = a.Im - tIm
                        Next
                    Next
                    size *= 2
                End While
            Else
                For k As Integer = 0 To n - 1
                    For i As Integer = 0 To n - 1
                        Dim angle As Double = -2 * System.Math.PI * ((CLng(k) * i) Mod n) / n
                        result(k).Re += data(i) * System.Math.Cos(angle)
                        result(k).Im += data(i) * System.Math.Sin(angle)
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
