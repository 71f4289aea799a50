Namespace Library.Internalization

    ''' <summary>
    ''' Every helper logs exceptions and returns 0 or Nothing instead of throwing.
    ''' </summary>
    Public Module International

#Region "Constants"

        ''' <summary>
        ''' El identificador único de la clase.
        ''' </summary>
        Public Const ID As String = "{B8994939-7765-4D4D-A60D-B8074FA387E5}"

#End Region

        ''' <summary>
        ''' Convierte un valor numérico con formato internacional a un valor Double.
        ''' </summary>
        ''' <returns>Devuelve un Número de doble precisión. Nothing si se produce un error.</returns>
        ''' <remarks> Convierte un valor numérico con formato internacional a un valor Double.</remarks>
        Public Function ConvertInternationalStringToDouble(ByVal doubleString As String) As Double
            Try

                Dim value As Double = 0

                If doubleString IsNot Nothing Then

                    Dim separator As String =
                        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

                    ' Both "." and "," become the current culture's decimal mark, so "3.5" and
                    ' "3,5" each parse as 3.5. If parsing fails, value stays 0 and the result is
                    ' ignored.
                    If doubleString.Contains(".") AndAlso doubleString.Contains(",") Then
                        doubleString = doubleString.Replace(If(doubleString.LastIndexOf("."c) > doubleString.LastIndexOf(","c), ",", "."), "")
                    End If

                    Double.TryParse(Replace(Replace(doubleString, ".", separator, 1, -1), ",", separator, 1, -1), value)

                End If

                Return value

            Catch ex As Exception

                Debug.ApplicationLog.WriteException(ex, ID, "53", Nothing, False)
                ' In a Double function, Nothing is the default value 0, so a failure cannot be
                ' told apart from a real zero.
                Return Nothing

            End Try
        End Function

        ''' <summary>
        ''' Convierte un valor numérico con formato internacional a un valor Double.
        ''' </summary>
        ''' <returns>Devuelve un Número de doble precisión. Nothing si se produce un error.</returns>
        ''' <remarks> Convierte un valor numérico con formato internacional a un valor Double.</remarks>
        Public Function ConvertInternationalStringToDoubleNullable(ByVal doubleString As String) As Nullable(Of Double)
            Try

                Dim value As Double = 0

                If doubleString IsNot Nothing Then

                    Dim separator As String =
                        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

                    If Double.TryParse(Replace(Replace(doubleString, ".", separator, 1, -1), ",", separator, 1, -1), value) Then

                        value = value

                    Else

                        ' Returning Nothing here lets callers tell unparseable text from zero.
                        Return Nothing

                    End If

                End If

                ' Null input reaches here with 0, not Nothing; only unparseable text gives
                ' Nothing.
                Return value

            Catch ex As Exception

                Debug.ApplicationLog.WriteException(ex, ID, "85", Nothing, False)
                Return Nothing

            End Try
        End Function

        ''' <summary>
        ''' Quita el separador de decimales.
        ''' </summary>
        ''' <returns>La cadena sin separador de decimales.</returns>
        ''' <remarks>Quita el separador de decimales. Es necesario para almacenar valores numéricos en SQL ya que éste no espera formato internacional en valores numéricos.</remarks>
        Public Function RemoveInternationalDecimalSeparator(ByVal doubleString As String) As String
            Try

                Dim s As String = Nothing

                If doubleString IsNot Nothing Then

                    Dim separator As String =
                        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

                    Dim index As Integer = doubleString.IndexOf(separator)

                    ' If the culture's mark is present, only that mark is removed; otherwise dots
                    ' are removed. With a comma culture, "12,50" gives "1250".
                    If index > -1 Then

                        s = doubleString.Replace(separator, "")

                    Else

                        s = doubleString.Replace(".", "")

                    End If

                End If

                Return s

            Catch ex As Exception

                Debug.ApplicationLog.WriteException(ex, ID, "112", Nothing, False)
                Return Nothing

            End Try
        End Function

        ''' <summary>
        ''' Convierte un valor de fecha en formato internacional a formato US-EN.
        ''' </summary>
        ''' <returns>Un String que representa la fecha en formato US-EN</returns>
        Public Function ConvertInternationalDateSeparatorToUS(ByVal dateString As String) As String
            Try

                Dim s As String = Nothing

                If dateString IsNot Nothing Then

                    ' Only the separator changes; the order of day, month and year stays as typed.
                    ' With a "." culture, "dd.MM.yyyy" text becomes "dd/MM/yyyy".
                    s = dateString.Replace(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator, "/")

                End If

                Return s

            Catch ex As Exception

                Debug.ApplicationLog.WriteException(ex, ID, "131", Nothing, False)
                Return Nothing

            End Try
        End Function

    End Module

End Namespace
