' Handles the application-level events of the Windows Forms application model. At startup it
' builds a culture from the saved language setting, forces fixed number, list and date formats
' onto it and installs it on the main thread. If any of those values is not reported back, it
' stops the program. A second launch is sent to the running instance with a notice. Unhandled
' exceptions are logged and shown, and the program keeps running. Startup must run before any form
' formats or parses numbers and dates, because those read the thread culture set here.
Imports BrirobexMessages
Imports System.Threading
Imports System.Globalization
Imports System.Resources


Namespace My

    Partial Friend Class MyApplication


        ''' <summary>
        ''' Startup is raised before the main form is created, so forms created afterwards on this
        ''' thread format and parse with the culture installed here.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ApplyRegionalSettingsOrTerminate()
        End Sub

        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged

        End Sub

        ''' <summary>
        ''' Raised in the already running instance when the application is launched again in
        ''' single-instance mode. The running window is brought to the front, and then a notice says
        ''' the application is already open.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            e.BringToForeground = True
            MsgBox("A Aplicação já está aberta!")
        End Sub

        ''' <summary>
        ''' Logs the exception first and then shows its full text (type, message and stack trace) in
        ''' a blocking box. ExitApplication is cleared so the application keeps running after the
        ''' box is dismissed, with whatever state the failed operation left behind.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            LogException(e.Exception)
            MessageBox.Show(e.Exception.ToString)
            e.ExitApplication = False ' don't quit, try to proceed forward gracefully
        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown

        End Sub

        ''' <summary>
        ''' Builds the thread culture from My.Settings.idioma and then verifies it. It returns only
        ''' when every checked value matches. Otherwise it shows a message naming the first
        ''' mismatched property and ends the process with End, so nothing after Startup runs.
        ''' </summary>
        Private Sub ApplyRegionalSettingsOrTerminate()

            ' REGIONAL SETTINGS

            Dim current_culture As CultureInfo

            ' Clear Cache
            System.Globalization.CultureInfo.CurrentCulture.ClearCachedData()
            ' Drops cached culture data so the CultureInfo created below reads current system data
            ' rather than values cached earlier in the process.
            System.Globalization.CultureInfo.CurrentCulture.ClearCachedData()

            ' Any value not listed, including an empty setting, falls through to pt-PT, the same
            ' culture as the explicit pt-PT case. The fr-FR and en-EN cases build from the
            ' two-letter names FR and EN rather than the full tag.
            Select Case My.Settings.idioma

                Case "it-IT"
                    current_culture = New CultureInfo("it-IT")
                Case "fr-FR"
                    current_culture = New CultureInfo("FR")
                Case "en-EN"
                    current_culture = New CultureInfo("EN")
                Case "es-ES"
                    current_culture = New CultureInfo("es-ES")

                Case "pt-PT"
                    current_culture = New CultureInfo("pt-PT")

                Case Else
                    current_culture = New CultureInfo("pt-PT")

            End Select



            ' Whatever language was chosen, the number formats are overwritten with the same
            ' values, so numbers look alike in every language. With the N format, 1234567.891
            ' becomes 1.234.567,89: '.' groups thousands, ',' marks decimals and two decimal
            ' digits are kept. The language choice still decides resource lookup and names such as
            ' month names.
            current_culture.NumberFormat.NegativeSign = "-"
            current_culture.NumberFormat.PositiveSign = "+"
            current_culture.NumberFormat.NumberDecimalDigits = "2"
            current_culture.NumberFormat.NumberDecimalSeparator = ","
            current_culture.NumberFormat.NumberGroupSeparator = "."
            current_culture.NumberFormat.CurrencyDecimalDigits = "2"
            current_culture.NumberFormat.CurrencyDecimalSeparator = ","
            current_culture.NumberFormat.CurrencyGroupSeparator = "."
            ' The list separator becomes ';', distinct from the ',' now used as the decimal
            ' separator.
            current_culture.TextInfo.ListSeparator = ";"


            ' Dates use day-month-year with dashes, and times use a 24-hour clock. For example, 14
            ' hours 5 minutes 9 seconds prints as 14:05:09 with the long time pattern and 14:05
            ' with the short one. A '/' in a custom date format is also written as '-'.
            current_culture.DateTimeFormat.DateSeparator = "-"
            current_culture.DateTimeFormat.TimeSeparator = ":"
            current_culture.DateTimeFormat.ShortDatePattern = "dd-MM-yyyy"
            current_culture.DateTimeFormat.LongTimePattern = "HH:mm:ss"
            current_culture.DateTimeFormat.ShortTimePattern = "HH:mm"

            ' The same object becomes both the UI culture, which picks localized resources, and
            ' the formatting culture. Both must be set before the checks below, which read the
            ' values back from the thread.
            Thread.CurrentThread.CurrentUICulture = current_culture
            Thread.CurrentThread.CurrentCulture = current_culture

            '' CHECK IF REGIONALS SETTINGS ARE SET CORRECTLY FOR UICulture
            If current_culture.NumberFormat.NegativeSign.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.NegativeSign) <> 0 Then
                ' Each check compares a value set above with the one read back from the thread's
                ' UI culture. Strings are compared with String.CompareTo and the digit counts with
                ' Integer.CompareTo, and any non-zero result counts as a mismatch. The Portuguese
                ' message reports incorrect regional settings and names the property, then End
                ' stops the process at once, so later checks do not run.
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NegativeSign)")
                End
            End If

            If current_culture.NumberFormat.PositiveSign.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.PositiveSign) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.PositiveSign)")
                End
            End If

            ' NumberDecimalDigits is an integer, so the string "2" assigned above is held as 2 and
            ' compared as a number.
            If current_culture.NumberFormat.NumberDecimalDigits.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalDigits) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberDecimalDigits)")
                End
            End If

            If current_culture.NumberFormat.NumberDecimalSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberDecimalSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberDecimalSeparator)")
                End
            End If

            If current_culture.NumberFormat.NumberGroupSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.NumberGroupSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberGroupSeparator)")
                End
            End If

            If current_culture.NumberFormat.CurrencyDecimalDigits.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.CurrencyDecimalDigits) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyDecimalDigits)")
                End
            End If

            If current_culture.NumberFormat.CurrencyDecimalSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.CurrencyDecimalSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyDecimalSeparator)")
                End
            End If

            If current_culture.NumberFormat.CurrencyGroupSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.NumberFormat.CurrencyGroupSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyGroupSeparator)")
                End
            End If

            If current_culture.TextInfo.ListSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.TextInfo.ListSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (TextInfo.ListSeparator)")
                End
            End If

            'DateTimeFormat

            If current_culture.DateTimeFormat.DateSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.DateTimeFormat.DateSeparator) <> 0 Then
                ' The date and time checks follow the same rule as the number checks, covering the
                ' two separators and the three patterns set above.
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.DateSeparator)")
                End
            End If

            If current_culture.DateTimeFormat.TimeSeparator.CompareTo(Thread.CurrentThread.CurrentUICulture.DateTimeFormat.TimeSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.TimeSeparator)")
                End
            End If

            ' The pattern is compared as a whole string, so the thread must report exactly
            ' dd-MM-yyyy for this check to pass.
            If current_culture.DateTimeFormat.ShortDatePattern.CompareTo(Thread.CurrentThread.CurrentUICulture.DateTimeFormat.ShortDatePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.ShortDatePattern)")
                End
            End If

            If current_culture.DateTimeFormat.LongTimePattern.CompareTo(Thread.CurrentThread.CurrentUICulture.DateTimeFormat.LongTimePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.LongTimePattern)")
                End
            End If

            If current_culture.DateTimeFormat.ShortTimePattern.CompareTo(Thread.CurrentThread.CurrentUICulture.DateTimeFormat.ShortTimePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.ShortTimePattern)")
                End
            End If

            '' CHECK IF REGIONALS SETTINGS ARE SET CORRECTLY FOR CurrentCulture
            If current_culture.NumberFormat.NegativeSign.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.NegativeSign) <> 0 Then
                ' The same checks are repeated against CurrentCulture, which governs number and
                ' date formatting, whereas the block above read CurrentUICulture. The messages are
                ' identical in both blocks, so a message alone does not tell which of the two
                ' cultures failed.
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NegativeSign)")
                End
            End If

            If current_culture.NumberFormat.PositiveSign.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.PositiveSign) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.PositiveSign)")
                End
            End If

            If current_culture.NumberFormat.NumberDecimalDigits.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalDigits) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberDecimalDigits)")
                End
            End If

            If current_culture.NumberFormat.NumberDecimalSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberDecimalSeparator)")
                End
            End If

            If current_culture.NumberFormat.NumberGroupSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.NumberGroupSeparator)")
                End
            End If

            ' Like the decimal digits above, the currency digit count is compared as an integer.
            If current_culture.NumberFormat.CurrencyDecimalDigits.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalDigits) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyDecimalDigits)")
                End
            End If

            If current_culture.NumberFormat.CurrencyDecimalSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyDecimalSeparator)")
                End
            End If

            If current_culture.NumberFormat.CurrencyGroupSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (NumberFormat.CurrencyGroupSeparator)")
                End
            End If

            If current_culture.TextInfo.ListSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.TextInfo.ListSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (TextInfo.ListSeparator)")
                End
            End If

            'DateTimeFormat

            If current_culture.DateTimeFormat.DateSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.DateSeparator)")
                End
            End If

            If current_culture.DateTimeFormat.TimeSeparator.CompareTo(Thread.CurrentThread.CurrentCulture.DateTimeFormat.TimeSeparator) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.TimeSeparator)")
                End
            End If

            If current_culture.DateTimeFormat.ShortDatePattern.CompareTo(Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.ShortDatePattern)")
                End
            End If

            If current_culture.DateTimeFormat.LongTimePattern.CompareTo(Thread.CurrentThread.CurrentCulture.DateTimeFormat.LongTimePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.LongTimePattern)")
                End
            End If

            ' This is the last check. When it passes, the method returns and startup continues
            ' with the culture in place on both thread properties.
            If current_culture.DateTimeFormat.ShortTimePattern.CompareTo(Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortTimePattern) <> 0 Then
                MessageBox.Show("Definições Regionais incorrectas (DateTimeFormat.ShortTimePattern)")
                End
            End If


        End Sub

    End Class


End Namespace
