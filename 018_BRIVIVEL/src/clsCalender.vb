' Returns the single-letter Japanese era abbreviation for a date, using the .NET JapaneseCalendar.
' Dates before the calendar's first supported day give Nothing. The class implements IDisposable,
' but it holds no resources, so disposing only sets the disposed flag.
Imports System.Windows.Forms
Imports System.Globalization
Imports TELREMEX

Public Class clsCalender
    Implements IDisposable

#Region "Dispose処理"
    ''' <summary>
    ''' Nothing is released here. The method only marks the instance as disposed.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected disposed As Boolean = False
#End Region

    ''' <summary>
    ''' This is the earliest date accepted. Earlier dates make getGengoHalf return Nothing instead
    ''' of querying the calendar.
    ''' </summary>
    Private Const C_JPMIN As String = "1868/09/08"

    ''' <summary>
    ''' 元号+年取得(半角)
    ''' </summary>
    ''' <param name="dtmDate">対象日付</param>
    ''' <returns>元号+年(半角)</returns>
    ''' <remarks></remarks>
    Public Function getGengoHalf(ByVal dtmDate As DateTime) As String

        Dim datCurrent As DateTime = Nothing
        Dim cJpCal As JapaneseCalendar = Nothing
        'M,T,S,H,R
        Dim strGengo() As String = {"M", "T", "S", "H", "R"}
        Try
            cJpCal = New JapaneseCalendar()

            ' The date is rebuilt from its year, month and day, which drops the time of day before
            ' the comparison and era lookup.
            datCurrent = New DateTime(DatePart("yyyy", dtmDate, _
                                                FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), _
                                      DatePart("m", dtmDate, _
                                                FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), _
                                      DatePart("d", dtmDate, _
                                                FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

            If datCurrent < CDate(C_JPMIN) Then
                Return Nothing
            End If

            ' GetEra numbers eras from 1 upward starting with Meiji. Subtracting 1 maps them onto
            ' M, T, S, H, R in order.
            Return strGengo(cJpCal.GetEra(datCurrent) - 1)

        Catch ex As Exception
            Throw
        Finally
            datCurrent = Nothing
            cJpCal = Nothing
            strGengo = Nothing
        End Try
    End Function

End Class
