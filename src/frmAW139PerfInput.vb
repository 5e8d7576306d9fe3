''' <summary>
''' Input form for offshore AW139 performance. Wind speed and QFE are typed on the on-screen keypad,
''' and temperature comes from an up-down control limited to -10 to +50. Next validates these and
''' computes the maximum take-off weight, which is passed to frmAW139PerfResults.
''' </summary>
Public Class frmAW139PerfInput


    Private Sub cmdAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and stops reporting after the first failure. It then finds
    ''' the take-off weight by linear interpolation across temperature, pressure altitude and wind,
    ''' and fills the results form. That form is shown only when no check failed.
    ''' </summary>
    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        ' Only ever 0 or 1. Every check tests ERROR_COUNT <> 1, so once one check fails the later
        ' checks stay silent and the user sees a single message.
        Dim ERROR_COUNT As Integer
        ' TAKEOFFWEIGHT ends up holding the result from DATA_ARRAY2, the upper wind edge, not the
        ' final weight. H holds the matching DATA_ARRAY result. ADJUSTED_TAKEOFFWEIGHT is the
        ' blend of the two, and it is the value displayed and used for the disposable load.
        Dim TAKEOFFWEIGHT As Double
        Dim ADJUSTED_TAKEOFFWEIGHT As Double
        ' M and N are the table cells on UpperRow at columns K and J. A and B are the cells on row
        ' C at the same two columns. All four are read twice, first from DATA_ARRAY and then from
        ' DATA_ARRAY2, and are overwritten in between.
        Dim M As Double
        Dim N As Double
        Dim A As Double
        Dim B As Double
        ' C is the lower of the two rows that bracket the altitude. Like UpperRow, K and J, it is
        ' a Double that holds a whole number whenever it is used as an array index.
        Dim C As Double
        ' D is a working copy of the temperature as a Double. It can be clamped without changing
        ' ACTUAL_TEMP_C or the temperature label, and D / 5 keeps its fraction in the column
        ' search.
        Dim D As Double
        ' UpperRow is the counter of the row-search loop below, and its value after the loop is
        ' the chosen row.
        Dim UpperRow As Double
        Dim F As Double
        ' G is the counter of the temperature-column search. After that loop it is the column at
        ' or just above the temperature.
        Dim G As Integer
        Dim H As Double
        Dim I As Double
        Dim J As Double
        Dim K As Double
        Dim L As Double
        Dim W As Integer
        ' A fractional row number for the pressure altitude. Whole numbers land exactly on a table
        ' row, and the fraction gives the share between two rows.
        Dim X_Axis_Ratio As Double
        ' Bounds are 0..7 by 0..13, but only rows 1-7 and columns 1-13 are filled, so row 0 and
        ' column 0 stay 0. Row r is pressure altitude (r-3)*500 ft: row 1 = -1000, row 3 = 0, row
        ' 7 = +2000. Column c is temperature 5c-15 degrees C: column 1 = -10, column 3 = 0, column
        ' 13 = +50. DATA_ARRAY holds the weights for the lower wind edge of the selected 5-unit
        ' band, and DATA_ARRAY2 holds those for the upper edge.
        Dim DATA_ARRAY(7, 13) As Integer
        Dim DATA_ARRAY2(7, 13) As Integer
        ' Leading zeros do no harm: "05" reads as 5 once Val has parsed the text.
        Dim ACTUAL_WIND_SPEED As Integer
        Dim ACTUAL_TEMP_C As Integer
        ' Pressure altitude in feet, derived from QFE alone. It is always a whole number, because
        ' QFEHPA and the factor 29 are both integers.
        Dim PressureAlt As Double
        ' After a QFE check fails, the box is cleared, so this reads 0. If an earlier wind or
        ' temperature check failed, the QFE checks are skipped, and any typed value up to 9999
        ' reaches the arithmetic below.
        Dim QFEHPA As Integer
        ' Label text with an explicit "+" for positive values. It is built from the numbers as
        ' entered, before the calculation clamps its own copies.
        Dim TempDisplay As String
        Dim PAltDisplay As String

        ' Val of an empty box gives 0. The keypad and MaxLength keep this box to two digits.
        ACTUAL_WIND_SPEED = Val(txtOSWindSpeed.Text)

        ' The flag is local, so every press of Next starts with no error, and this line makes that
        ' start explicit. Later failures can only set it to 1, never clear it.
        ERROR_COUNT = 0

        ' Only an empty box is refused here. A typed "0" is accepted and means calm.
        If txtOSWindSpeed.Text = "" And ERROR_COUNT <> 1 Then
            ACTUAL_WIND_SPEED = 0
            Dim WiMsg = "You have not entered the wind speed. Please enter the wind speed now."
            ' OkOnly plus Exclamation gives a single OK button and a warning icon. All seven
            ' messages in this handler use the same style.
            Dim WiBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim WiTitle = "Wind speed missing!"
            ' MsgBox blocks until the user dismisses it, so the flag and the highlight below are
            ' applied only after the message has closed.
            Dim WiResponse = MsgBox(WiMsg, WiBox, WiTitle)
            ' With OkOnly the only answer is OK, so the flag is always set once the box is shown.
            If WiResponse = vbOK Then
                ERROR_COUNT = 1
                txtOSWindSpeed.Text = ""
                ' Only the colour changes here. TEXTFOCUS is not set, so keypad digits still go to
                ' whichever box TEXTFOCUS last named until the user taps the wind box or its CLR
                ' button.
                txtOSWindSpeed.BackColor = Color.LightGreen
            End If
        End If

        ' Val parses the up-down text, which can be a negative number such as "-5".
        ACTUAL_TEMP_C = Val(txtOSTemp.Text)

        ' -10 itself is accepted. It is column 1 of every table, although the calculation later
        ' moves it to -9.
        If ACTUAL_TEMP_C < -10 And ERROR_COUNT <> 1 Then
            Dim TMsg = "The temperature you have entered is below -10 degrees C. This program provides offshore performance data for operating temperatures between -10 and +50 degrees C. Please use the performance data in the AW139 flight manual."
            Dim TBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim TTitle = "Low temperature limit!"
            Dim TResponse = MsgBox(TMsg, TBox, TTitle)
            If TResponse = vbOK Then
                ERROR_COUNT = 1
            End If
        End If

        ' +50 itself is accepted and lands exactly on column 13.
        If ACTUAL_TEMP_C > 50 And ERROR_COUNT <> 1 Then
            Dim HTMMsg = "The temperature you have entered is out of limits. The AW139 must not be operated in temperatures above 50 degrees C."
            Dim HTMBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim HTMTitle = "Temperature out of limits!"
            Dim HTMResponse = MsgBox(HTMMsg, HTMBox, HTMTitle)
            If HTMResponse = vbOK Then
                ERROR_COUNT = 1
            End If
        End If

        ' This must come before the range checks. Val("") is 0, which would otherwise fail the
        ' low-QFE test with the wrong message.
        If txtOSQFE.Text = "" And ERROR_COUNT <> 1 Then
            ' Zeroing the wind here sends the later calculation through the calm table and makes
            ' the wind label read 0. The results form is not shown after this failure.
            ACTUAL_WIND_SPEED = 0
            Dim AQFEMsg = "You have not entered the platform QFE. Please enter the platform QFE now."
            Dim AQFEBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim AQFETitle = "QFE not set!"
            Dim AQFEResponse = MsgBox(AQFEMsg, AQFEBox, AQFETitle)
            If AQFEResponse = vbOK Then
                ERROR_COUNT = 1
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If
        End If

        ' The accepted QFE range is 944 to 1060 inclusive.
        If Val(txtOSQFE.Text) < 944 And ERROR_COUNT <> 1 Then
            ' The same zeroing as in the missing-QFE check. On this failure path, the wind label
            ' written later reads 0.
            ACTUAL_WIND_SPEED = 0
            Dim LQFEMsg = "The QFE you have entered seems too low. Please try again."
            Dim LQFEBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim LQFETitle = "QFE error!"
            Dim LQFEResponse = MsgBox(LQFEMsg, LQFEBox, LQFETitle)
            If LQFEResponse = vbOK Then
                ERROR_COUNT = 1
                ' Clearing the box changes what the later Val calls read. The high-QFE check sees
                ' 0 and stays silent, and QFEHPA becomes 0.
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If
        End If

        ' Values of 1061 and above fail here. The four-digit keypad lets a QFE reach 9999, so an
        ' upper bound is needed as well as the lower one.
        If Val(txtOSQFE.Text) > 1060 And ERROR_COUNT <> 1 Then
            ACTUAL_WIND_SPEED = 0
            Dim HQFEMsg = "The QFE you have entered seems too high. Please try again."
            Dim HQFEBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim HQFETitle = "QFE error!"
            Dim HQFEResponse = MsgBox(HQFEMsg, HQFEBox, HQFETitle)
            If HQFEResponse = vbOK Then
                ERROR_COUNT = 1
                ' As with the low check, the cleared box makes QFEHPA read 0 below.
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If
        End If

        ' An empty QFE box gives 0 here. The calculation below still runs on that value, but the
        ' results form is not shown.
        QFEHPA = Val(txtOSQFE.Text)

        ' 29 ft for each hPa below 1013. QFE 1000 gives +377 ft. The accepted range gives +2001 ft
        ' at 944 and -1363 ft at 1060.
        PressureAlt = (1013 - QFEHPA) * 29 'Pressure altitude in feet
        Dim TotalISAC As Double
        ' The lapse is 0.0019812 degrees per ft, which is 1.98 per 1000 ft, taken from 15 degrees
        ' at zero pressure altitude. Format "####" rounds to whole degrees and the string is
        ' converted back to Double. Across the accepted QFE range the result lies between 11 (at
        ' 944) and 18 (at 1060).
        TotalISAC = Format(15 - (PressureAlt * 0.0019812), "####")
        ' Rejects a temperature more than 35 above the rounded value just computed. At QFE 944
        ' that value is 11, so anything above 46 is refused. At QFE 1013 the limit is 50, which
        ' the 50 check has already covered.
        If ACTUAL_TEMP_C > TotalISAC + 35 And ERROR_COUNT <> 1 Then
            ' Zeroing the wind here changes only the table chosen for the calculation and the wind
            ' label. The results form is not shown after this failure.
            ACTUAL_WIND_SPEED = 0
            Dim TisaMsg = "The temperature and Platform QFE combination are such that the AW139 operating temperature limitation of ISA + 35 degrees C will been exceeded. The flight cannot proceed under such conditions."
            Dim TisaBox = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            Dim TisaTitle = "Temperature exceedance"
            Dim TisaResponse = MsgBox(TisaMsg, TisaBox, TisaTitle)
            If TisaResponse = vbOK Then
                ERROR_COUNT = 1
            End If
        End If

        ' Only positive values get a "+". Zero shows as "0" and negatives keep their own "-".
        If PressureAlt > 0 Then
            ' Because PressureAlt is a whole number of feet, the text has no decimals. For
            ' example, QFE 1000 gives "+377".
            PAltDisplay = "+" & PressureAlt
        Else
            PAltDisplay = PressureAlt
        End If

        ' TempDisplay is built from the entered Integer before D is clamped. An entry of -10
        ' therefore shows as "-10" on the results form, even though the calculation uses -9.
        If ACTUAL_TEMP_C > 0 Then
            TempDisplay = "+" & ACTUAL_TEMP_C
        Else
            TempDisplay = ACTUAL_TEMP_C
        End If

        ' Winds above 20 are computed and displayed as 20, so the results label shows the clamped
        ' value.
        If ACTUAL_WIND_SPEED > 20 Then
            ACTUAL_WIND_SPEED = 20
        End If

        ' A negative value would match none of the wind bands below. That would leave both tables
        ' all zero.
        If ACTUAL_WIND_SPEED < 0 Then
            ACTUAL_WIND_SPEED = 0
        End If


        ' Calm case. Both tables get the same calm data and W stays 0, so the wind blend returns
        ' the calm weight unchanged.
        If ACTUAL_WIND_SPEED <= 0 Then
            ' Rows are filled from 7 (+2000 ft) down to 1 (-1000 ft), and each row runs from
            ' column 1 (-10 degrees) to column 13 (+50 degrees). Every table below uses the same
            ' layout.
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6700
            DATA_ARRAY(7, 4) = 6630
            DATA_ARRAY(7, 5) = 6535
            DATA_ARRAY(7, 6) = 6450
            DATA_ARRAY(7, 7) = 6365
            DATA_ARRAY(7, 8) = 6295
            DATA_ARRAY(7, 9) = 6215
            DATA_ARRAY(7, 10) = 6130
            DATA_ARRAY(7, 11) = 6065
            DATA_ARRAY(7, 12) = 6050
            DATA_ARRAY(7, 13) = 6030
            ' Row 6 is +1500 ft. In this calm table, each of its entries is equal to or higher
            ' than row 7 at the same temperature. For example, at +10 degrees (column 6) it holds
            ' 6540 against 6450.
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6710
            DATA_ARRAY(6, 5) = 6630
            DATA_ARRAY(6, 6) = 6540
            DATA_ARRAY(6, 7) = 6460
            DATA_ARRAY(6, 8) = 6370
            DATA_ARRAY(6, 9) = 6305
            DATA_ARRAY(6, 10) = 6230
            DATA_ARRAY(6, 11) = 6125
            DATA_ARRAY(6, 12) = 6050
            DATA_ARRAY(6, 13) = 6030
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6705
            DATA_ARRAY(5, 6) = 6630
            DATA_ARRAY(5, 7) = 6540
            DATA_ARRAY(5, 8) = 6465
            DATA_ARRAY(5, 9) = 6385
            DATA_ARRAY(5, 10) = 6305
            DATA_ARRAY(5, 11) = 6220
            DATA_ARRAY(5, 12) = 6140
            DATA_ARRAY(5, 13) = 6045
            ' Row 4 is +500 ft, the UpperRow for QFE 1000 (ratio 3.754). Its columns 8 and 9 (25
            ' and 30 degrees) supply the M = 6550 and N = 6465 of the worked example further down.
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6710
            DATA_ARRAY(4, 7) = 6630
            DATA_ARRAY(4, 8) = 6550
            DATA_ARRAY(4, 9) = 6465
            DATA_ARRAY(4, 10) = 6390
            DATA_ARRAY(4, 11) = 6310
            DATA_ARRAY(4, 12) = 6240
            DATA_ARRAY(4, 13) = 6130
            ' Row 3 is 0 ft. With calm wind, QFE 1013 and 30 degrees, the lookup lands exactly on
            ' column 9 of this row with no blending. The result is the 6550 stored here.
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6720
            DATA_ARRAY(3, 8) = 6650
            DATA_ARRAY(3, 9) = 6550
            DATA_ARRAY(3, 10) = 6470
            DATA_ARRAY(3, 11) = 6400
            DATA_ARRAY(3, 12) = 6330
            DATA_ARRAY(3, 13) = 6200
            ' Row 2 is -500 ft and is reached with QFE above 1013. QFE 1030 gives -493 ft and a
            ' ratio of 2.014, so rows 2 and 3 bracket it.
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6730
            DATA_ARRAY(2, 9) = 6640
            DATA_ARRAY(2, 10) = 6560
            DATA_ARRAY(2, 11) = 6480
            DATA_ARRAY(2, 12) = 6420
            DATA_ARRAY(2, 13) = 6295
            ' Row 1 is -1000 ft, the lowest row. In this calm table, columns 1 to 8 (up to +25
            ' degrees) all hold 6800.
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6725
            DATA_ARRAY(1, 10) = 6645
            DATA_ARRAY(1, 11) = 6560
            DATA_ARRAY(1, 12) = 6505
            DATA_ARRAY(1, 13) = 6395

            ' DATA_ARRAY2 receives exactly the same calm numbers, so even a nonzero W would blend
            ' two equal values.
            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6700
            DATA_ARRAY2(7, 4) = 6630
            DATA_ARRAY2(7, 5) = 6535
            DATA_ARRAY2(7, 6) = 6450
            DATA_ARRAY2(7, 7) = 6365
            DATA_ARRAY2(7, 8) = 6295
            DATA_ARRAY2(7, 9) = 6215
            DATA_ARRAY2(7, 10) = 6130
            DATA_ARRAY2(7, 11) = 6065
            DATA_ARRAY2(7, 12) = 6050
            DATA_ARRAY2(7, 13) = 6030
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6710
            DATA_ARRAY2(6, 5) = 6630
            DATA_ARRAY2(6, 6) = 6540
            DATA_ARRAY2(6, 7) = 6460
            DATA_ARRAY2(6, 8) = 6370
            DATA_ARRAY2(6, 9) = 6305
            DATA_ARRAY2(6, 10) = 6230
            DATA_ARRAY2(6, 11) = 6125
            DATA_ARRAY2(6, 12) = 6050
            DATA_ARRAY2(6, 13) = 6030
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6705
            DATA_ARRAY2(5, 6) = 6630
            DATA_ARRAY2(5, 7) = 6540
            DATA_ARRAY2(5, 8) = 6465
            DATA_ARRAY2(5, 9) = 6385
            DATA_ARRAY2(5, 10) = 6305
            DATA_ARRAY2(5, 11) = 6220
            DATA_ARRAY2(5, 12) = 6140
            DATA_ARRAY2(5, 13) = 6045
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6710
            DATA_ARRAY2(4, 7) = 6630
            DATA_ARRAY2(4, 8) = 6550
            DATA_ARRAY2(4, 9) = 6465
            DATA_ARRAY2(4, 10) = 6390
            DATA_ARRAY2(4, 11) = 6310
            DATA_ARRAY2(4, 12) = 6240
            DATA_ARRAY2(4, 13) = 6130
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6720
            DATA_ARRAY2(3, 8) = 6650
            DATA_ARRAY2(3, 9) = 6550
            DATA_ARRAY2(3, 10) = 6470
            DATA_ARRAY2(3, 11) = 6400
            DATA_ARRAY2(3, 12) = 6330
            DATA_ARRAY2(3, 13) = 6200
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6730
            DATA_ARRAY2(2, 9) = 6640
            DATA_ARRAY2(2, 10) = 6560
            DATA_ARRAY2(2, 11) = 6480
            DATA_ARRAY2(2, 12) = 6420
            DATA_ARRAY2(2, 13) = 6295
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6725
            DATA_ARRAY2(1, 10) = 6645
            DATA_ARRAY2(1, 11) = 6560
            DATA_ARRAY2(1, 12) = 6505
            DATA_ARRAY2(1, 13) = 6395
        End If


        ' W is the wind offset inside the chosen 5-unit band, from 0 to 5. It weights the blend
        ' between the two tables.
        W = 0
        ' Band 0-5: DATA_ARRAY is the calm table and DATA_ARRAY2 is the 5 table. In each band,
        ' DATA_ARRAY2 reappears as the next band's DATA_ARRAY.
        If ACTUAL_WIND_SPEED > 0 And ACTUAL_WIND_SPEED <= 5 Then
            ' For winds 1 to 5, W equals the wind itself. A wind of 5 gives W = 5 and takes the 5
            ' table in full, so a value on a band edge gets the same weight from either side.
            W = ACTUAL_WIND_SPEED
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6700
            DATA_ARRAY(7, 4) = 6630
            DATA_ARRAY(7, 5) = 6535
            DATA_ARRAY(7, 6) = 6450
            DATA_ARRAY(7, 7) = 6365
            DATA_ARRAY(7, 8) = 6295
            DATA_ARRAY(7, 9) = 6215
            DATA_ARRAY(7, 10) = 6130
            DATA_ARRAY(7, 11) = 6065
            DATA_ARRAY(7, 12) = 6050
            DATA_ARRAY(7, 13) = 6030
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6710
            DATA_ARRAY(6, 5) = 6630
            DATA_ARRAY(6, 6) = 6540
            DATA_ARRAY(6, 7) = 6460
            DATA_ARRAY(6, 8) = 6370
            DATA_ARRAY(6, 9) = 6305
            DATA_ARRAY(6, 10) = 6230
            DATA_ARRAY(6, 11) = 6125
            DATA_ARRAY(6, 12) = 6050
            DATA_ARRAY(6, 13) = 6030
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6705
            DATA_ARRAY(5, 6) = 6630
            DATA_ARRAY(5, 7) = 6540
            DATA_ARRAY(5, 8) = 6465
            DATA_ARRAY(5, 9) = 6385
            DATA_ARRAY(5, 10) = 6305
            DATA_ARRAY(5, 11) = 6220
            DATA_ARRAY(5, 12) = 6140
            DATA_ARRAY(5, 13) = 6045
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6710
            DATA_ARRAY(4, 7) = 6630
            DATA_ARRAY(4, 8) = 6550
            DATA_ARRAY(4, 9) = 6465
            DATA_ARRAY(4, 10) = 6390
            DATA_ARRAY(4, 11) = 6310
            DATA_ARRAY(4, 12) = 6240
            DATA_ARRAY(4, 13) = 6130
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6720
            DATA_ARRAY(3, 8) = 6650
            DATA_ARRAY(3, 9) = 6550
            DATA_ARRAY(3, 10) = 6470
            DATA_ARRAY(3, 11) = 6400
            DATA_ARRAY(3, 12) = 6330
            DATA_ARRAY(3, 13) = 6200
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6730
            DATA_ARRAY(2, 9) = 6640
            DATA_ARRAY(2, 10) = 6560
            DATA_ARRAY(2, 11) = 6480
            DATA_ARRAY(2, 12) = 6420
            DATA_ARRAY(2, 13) = 6295
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6725
            DATA_ARRAY(1, 10) = 6645
            DATA_ARRAY(1, 11) = 6560
            DATA_ARRAY(1, 12) = 6505
            DATA_ARRAY(1, 13) = 6395


            ' The 5 table. Not every entry rises with wind. Row 7, column 13 (+2000 ft, +50
            ' degrees) holds 6030 in the calm table but 5980 here, so at that corner the wind
            ' blend lowers the weight.
            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6800
            DATA_ARRAY2(7, 4) = 6800
            DATA_ARRAY2(7, 5) = 6655
            DATA_ARRAY2(7, 6) = 6590
            DATA_ARRAY2(7, 7) = 6480
            DATA_ARRAY2(7, 8) = 6405
            DATA_ARRAY2(7, 9) = 6320
            DATA_ARRAY2(7, 10) = 6210
            DATA_ARRAY2(7, 11) = 6125
            DATA_ARRAY2(7, 12) = 6035
            DATA_ARRAY2(7, 13) = 5980
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6800
            DATA_ARRAY2(6, 5) = 6780
            DATA_ARRAY2(6, 6) = 6650
            DATA_ARRAY2(6, 7) = 6590
            DATA_ARRAY2(6, 8) = 6480
            DATA_ARRAY2(6, 9) = 6405
            DATA_ARRAY2(6, 10) = 6345
            DATA_ARRAY2(6, 11) = 6210
            DATA_ARRAY2(6, 12) = 6155
            DATA_ARRAY2(6, 13) = 6030
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6800
            DATA_ARRAY2(5, 6) = 6800
            DATA_ARRAY2(5, 7) = 6680
            DATA_ARRAY2(5, 8) = 6620
            DATA_ARRAY2(5, 9) = 6500
            DATA_ARRAY2(5, 10) = 6420
            DATA_ARRAY2(5, 11) = 6350
            DATA_ARRAY2(5, 12) = 6210
            DATA_ARRAY2(5, 13) = 6100
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6800
            DATA_ARRAY2(4, 7) = 6800
            DATA_ARRAY2(4, 8) = 6670
            DATA_ARRAY2(4, 9) = 6590
            DATA_ARRAY2(4, 10) = 6480
            DATA_ARRAY2(4, 11) = 6410
            DATA_ARRAY2(4, 12) = 6380
            DATA_ARRAY2(4, 13) = 6150
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6800
            DATA_ARRAY2(3, 8) = 6800
            DATA_ARRAY2(3, 9) = 6650
            DATA_ARRAY2(3, 10) = 6610
            DATA_ARRAY2(3, 11) = 6525
            DATA_ARRAY2(3, 12) = 6450
            DATA_ARRAY2(3, 13) = 6300
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6800
            DATA_ARRAY2(2, 9) = 6800
            DATA_ARRAY2(2, 10) = 6680
            DATA_ARRAY2(2, 11) = 6610
            DATA_ARRAY2(2, 12) = 6560
            DATA_ARRAY2(2, 13) = 6390
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6800
            DATA_ARRAY2(1, 10) = 6800
            DATA_ARRAY2(1, 11) = 6680
            DATA_ARRAY2(1, 12) = 6625
            DATA_ARRAY2(1, 13) = 6510
        End If
        ' Band 5-10: DATA_ARRAY is the 5 table and DATA_ARRAY2 is the 10 table.
        If ACTUAL_WIND_SPEED > 5 And ACTUAL_WIND_SPEED <= 10 Then
            ' The offset restarts in each band. A wind of 6 gives W = 1, so the result is one
            ' fifth of the way from the 5 table result to the 10 table result. A wind of 10 gives
            ' W = 5.
            W = ACTUAL_WIND_SPEED - 5
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6800
            DATA_ARRAY(7, 4) = 6800
            DATA_ARRAY(7, 5) = 6655
            DATA_ARRAY(7, 6) = 6590
            DATA_ARRAY(7, 7) = 6480
            DATA_ARRAY(7, 8) = 6405
            DATA_ARRAY(7, 9) = 6320
            DATA_ARRAY(7, 10) = 6210
            DATA_ARRAY(7, 11) = 6125
            DATA_ARRAY(7, 12) = 6035
            DATA_ARRAY(7, 13) = 5980
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6800
            DATA_ARRAY(6, 5) = 6780
            DATA_ARRAY(6, 6) = 6650
            DATA_ARRAY(6, 7) = 6590
            DATA_ARRAY(6, 8) = 6480
            DATA_ARRAY(6, 9) = 6405
            DATA_ARRAY(6, 10) = 6345
            DATA_ARRAY(6, 11) = 6210
            DATA_ARRAY(6, 12) = 6155
            DATA_ARRAY(6, 13) = 6030
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6800
            DATA_ARRAY(5, 6) = 6800
            DATA_ARRAY(5, 7) = 6680
            DATA_ARRAY(5, 8) = 6620
            DATA_ARRAY(5, 9) = 6500
            DATA_ARRAY(5, 10) = 6420
            DATA_ARRAY(5, 11) = 6350
            DATA_ARRAY(5, 12) = 6210
            DATA_ARRAY(5, 13) = 6100
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6800
            DATA_ARRAY(4, 7) = 6800
            DATA_ARRAY(4, 8) = 6670
            DATA_ARRAY(4, 9) = 6590
            DATA_ARRAY(4, 10) = 6480
            DATA_ARRAY(4, 11) = 6410
            DATA_ARRAY(4, 12) = 6380
            DATA_ARRAY(4, 13) = 6150
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6800
            DATA_ARRAY(3, 8) = 6800
            DATA_ARRAY(3, 9) = 6650
            DATA_ARRAY(3, 10) = 6610
            DATA_ARRAY(3, 11) = 6525
            DATA_ARRAY(3, 12) = 6450
            DATA_ARRAY(3, 13) = 6300
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6800
            DATA_ARRAY(2, 9) = 6800
            DATA_ARRAY(2, 10) = 6680
            DATA_ARRAY(2, 11) = 6610
            DATA_ARRAY(2, 12) = 6560
            DATA_ARRAY(2, 13) = 6390
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6800
            DATA_ARRAY(1, 10) = 6800
            DATA_ARRAY(1, 11) = 6680
            DATA_ARRAY(1, 12) = 6625
            DATA_ARRAY(1, 13) = 6510

            ' The 10 table. At 0 ft (row 3), it holds 6800 at every temperature up to column 10
            ' (+35 degrees).
            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6800
            DATA_ARRAY2(7, 4) = 6800
            DATA_ARRAY2(7, 5) = 6800
            DATA_ARRAY2(7, 6) = 6800
            DATA_ARRAY2(7, 7) = 6700
            DATA_ARRAY2(7, 8) = 6680
            DATA_ARRAY2(7, 9) = 6620
            DATA_ARRAY2(7, 10) = 6430
            DATA_ARRAY2(7, 11) = 6370
            DATA_ARRAY2(7, 12) = 6200
            DATA_ARRAY2(7, 13) = 6080
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6800
            DATA_ARRAY2(6, 5) = 6800
            DATA_ARRAY2(6, 6) = 6800
            DATA_ARRAY2(6, 7) = 6800
            DATA_ARRAY2(6, 8) = 6700
            DATA_ARRAY2(6, 9) = 6680
            DATA_ARRAY2(6, 10) = 6620
            DATA_ARRAY2(6, 11) = 6450
            DATA_ARRAY2(6, 12) = 6390
            DATA_ARRAY2(6, 13) = 6240
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6800
            DATA_ARRAY2(5, 6) = 6800
            DATA_ARRAY2(5, 7) = 6800
            DATA_ARRAY2(5, 8) = 6800
            DATA_ARRAY2(5, 9) = 6720
            DATA_ARRAY2(5, 10) = 6675
            DATA_ARRAY2(5, 11) = 6620
            DATA_ARRAY2(5, 12) = 6435
            DATA_ARRAY2(5, 13) = 6330
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6800
            DATA_ARRAY2(4, 7) = 6800
            DATA_ARRAY2(4, 8) = 6800
            DATA_ARRAY2(4, 9) = 6800
            DATA_ARRAY2(4, 10) = 6740
            DATA_ARRAY2(4, 11) = 6660
            DATA_ARRAY2(4, 12) = 6620
            DATA_ARRAY2(4, 13) = 6480
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6800
            DATA_ARRAY2(3, 8) = 6800
            DATA_ARRAY2(3, 9) = 6800
            DATA_ARRAY2(3, 10) = 6800
            DATA_ARRAY2(3, 11) = 6770
            DATA_ARRAY2(3, 12) = 6630
            DATA_ARRAY2(3, 13) = 6560
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6800
            DATA_ARRAY2(2, 9) = 6800
            DATA_ARRAY2(2, 10) = 6800
            DATA_ARRAY2(2, 11) = 6800
            DATA_ARRAY2(2, 12) = 6790
            DATA_ARRAY2(2, 13) = 6680
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6800
            DATA_ARRAY2(1, 10) = 6800
            DATA_ARRAY2(1, 11) = 6800
            DATA_ARRAY2(1, 12) = 6800
            DATA_ARRAY2(1, 13) = 6770
        End If
        ' Band 10-15: DATA_ARRAY is the 10 table and DATA_ARRAY2 is the 15 table.
        If ACTUAL_WIND_SPEED > 10 And ACTUAL_WIND_SPEED <= 15 Then
            ' A wind of 12 gives W = 2, so the final weight is the 10 table result plus 40 percent
            ' of the difference to the 15 table result.
            W = ACTUAL_WIND_SPEED - 10
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6800
            DATA_ARRAY(7, 4) = 6800
            DATA_ARRAY(7, 5) = 6800
            DATA_ARRAY(7, 6) = 6800
            DATA_ARRAY(7, 7) = 6700
            DATA_ARRAY(7, 8) = 6680
            DATA_ARRAY(7, 9) = 6620
            DATA_ARRAY(7, 10) = 6430
            DATA_ARRAY(7, 11) = 6370
            DATA_ARRAY(7, 12) = 6200
            DATA_ARRAY(7, 13) = 6080
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6800
            DATA_ARRAY(6, 5) = 6800
            DATA_ARRAY(6, 6) = 6800
            DATA_ARRAY(6, 7) = 6800
            DATA_ARRAY(6, 8) = 6700
            DATA_ARRAY(6, 9) = 6680
            DATA_ARRAY(6, 10) = 6620
            DATA_ARRAY(6, 11) = 6450
            DATA_ARRAY(6, 12) = 6390
            DATA_ARRAY(6, 13) = 6240
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6800
            DATA_ARRAY(5, 6) = 6800
            DATA_ARRAY(5, 7) = 6800
            DATA_ARRAY(5, 8) = 6800
            DATA_ARRAY(5, 9) = 6720
            DATA_ARRAY(5, 10) = 6675
            DATA_ARRAY(5, 11) = 6620
            DATA_ARRAY(5, 12) = 6435
            DATA_ARRAY(5, 13) = 6330
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6800
            DATA_ARRAY(4, 7) = 6800
            DATA_ARRAY(4, 8) = 6800
            DATA_ARRAY(4, 9) = 6800
            DATA_ARRAY(4, 10) = 6740
            DATA_ARRAY(4, 11) = 6660
            DATA_ARRAY(4, 12) = 6620
            DATA_ARRAY(4, 13) = 6480
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6800
            DATA_ARRAY(3, 8) = 6800
            DATA_ARRAY(3, 9) = 6800
            DATA_ARRAY(3, 10) = 6800
            DATA_ARRAY(3, 11) = 6770
            DATA_ARRAY(3, 12) = 6630
            DATA_ARRAY(3, 13) = 6560
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6800
            DATA_ARRAY(2, 9) = 6800
            DATA_ARRAY(2, 10) = 6800
            DATA_ARRAY(2, 11) = 6800
            DATA_ARRAY(2, 12) = 6790
            DATA_ARRAY(2, 13) = 6680
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6800
            DATA_ARRAY(1, 10) = 6800
            DATA_ARRAY(1, 11) = 6800
            DATA_ARRAY(1, 12) = 6800
            DATA_ARRAY(1, 13) = 6770

            ' The 15 table. Rows 1 to 3 (0 ft and below) hold 6800 at every temperature.
            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6800
            DATA_ARRAY2(7, 4) = 6800
            DATA_ARRAY2(7, 5) = 6800
            DATA_ARRAY2(7, 6) = 6800
            DATA_ARRAY2(7, 7) = 6800
            DATA_ARRAY2(7, 8) = 6800
            DATA_ARRAY2(7, 9) = 6800
            DATA_ARRAY2(7, 10) = 6800
            DATA_ARRAY2(7, 11) = 6680
            DATA_ARRAY2(7, 12) = 6520
            DATA_ARRAY2(7, 13) = 6420
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6800
            DATA_ARRAY2(6, 5) = 6800
            DATA_ARRAY2(6, 6) = 6800
            DATA_ARRAY2(6, 7) = 6800
            DATA_ARRAY2(6, 8) = 6800
            DATA_ARRAY2(6, 9) = 6800
            DATA_ARRAY2(6, 10) = 6800
            DATA_ARRAY2(6, 11) = 6740
            DATA_ARRAY2(6, 12) = 6620
            DATA_ARRAY2(6, 13) = 6500
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6800
            DATA_ARRAY2(5, 6) = 6800
            DATA_ARRAY2(5, 7) = 6800
            DATA_ARRAY2(5, 8) = 6800
            DATA_ARRAY2(5, 9) = 6800
            DATA_ARRAY2(5, 10) = 6800
            DATA_ARRAY2(5, 11) = 6800
            DATA_ARRAY2(5, 12) = 6750
            DATA_ARRAY2(5, 13) = 6615
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6800
            DATA_ARRAY2(4, 7) = 6800
            DATA_ARRAY2(4, 8) = 6800
            DATA_ARRAY2(4, 9) = 6800
            DATA_ARRAY2(4, 10) = 6800
            DATA_ARRAY2(4, 11) = 6800
            DATA_ARRAY2(4, 12) = 6800
            DATA_ARRAY2(4, 13) = 6710
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6800
            DATA_ARRAY2(3, 8) = 6800
            DATA_ARRAY2(3, 9) = 6800
            DATA_ARRAY2(3, 10) = 6800
            DATA_ARRAY2(3, 11) = 6800
            DATA_ARRAY2(3, 12) = 6800
            DATA_ARRAY2(3, 13) = 6800
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6800
            DATA_ARRAY2(2, 9) = 6800
            DATA_ARRAY2(2, 10) = 6800
            DATA_ARRAY2(2, 11) = 6800
            DATA_ARRAY2(2, 12) = 6800
            DATA_ARRAY2(2, 13) = 6800
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6800
            DATA_ARRAY2(1, 10) = 6800
            DATA_ARRAY2(1, 11) = 6800
            DATA_ARRAY2(1, 12) = 6800
            DATA_ARRAY2(1, 13) = 6800
        End If
        ' Band 15-20: DATA_ARRAY is the 15 table and DATA_ARRAY2 is the 20 table. A wind of
        ' exactly 20 gives W = 5 and therefore uses the 20 table in full.
        If ACTUAL_WIND_SPEED > 15 And ACTUAL_WIND_SPEED <= 20 Then
            ' Winds 16 to 20 give W = 1 to 5. Larger entries were already clamped to 20, so this
            ' is the last band any wind reaches.
            W = ACTUAL_WIND_SPEED - 15
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6800
            DATA_ARRAY(7, 4) = 6800
            DATA_ARRAY(7, 5) = 6800
            DATA_ARRAY(7, 6) = 6800
            DATA_ARRAY(7, 7) = 6800
            DATA_ARRAY(7, 8) = 6800
            DATA_ARRAY(7, 9) = 6800
            DATA_ARRAY(7, 10) = 6800
            DATA_ARRAY(7, 11) = 6680
            DATA_ARRAY(7, 12) = 6520
            DATA_ARRAY(7, 13) = 6420
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6800
            DATA_ARRAY(6, 5) = 6800
            DATA_ARRAY(6, 6) = 6800
            DATA_ARRAY(6, 7) = 6800
            DATA_ARRAY(6, 8) = 6800
            DATA_ARRAY(6, 9) = 6800
            DATA_ARRAY(6, 10) = 6800
            DATA_ARRAY(6, 11) = 6740
            DATA_ARRAY(6, 12) = 6620
            DATA_ARRAY(6, 13) = 6500
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6800
            DATA_ARRAY(5, 6) = 6800
            DATA_ARRAY(5, 7) = 6800
            DATA_ARRAY(5, 8) = 6800
            DATA_ARRAY(5, 9) = 6800
            DATA_ARRAY(5, 10) = 6800
            DATA_ARRAY(5, 11) = 6800
            DATA_ARRAY(5, 12) = 6750
            DATA_ARRAY(5, 13) = 6615
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6800
            DATA_ARRAY(4, 7) = 6800
            DATA_ARRAY(4, 8) = 6800
            DATA_ARRAY(4, 9) = 6800
            DATA_ARRAY(4, 10) = 6800
            DATA_ARRAY(4, 11) = 6800
            DATA_ARRAY(4, 12) = 6800
            DATA_ARRAY(4, 13) = 6710
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6800
            DATA_ARRAY(3, 8) = 6800
            DATA_ARRAY(3, 9) = 6800
            DATA_ARRAY(3, 10) = 6800
            DATA_ARRAY(3, 11) = 6800
            DATA_ARRAY(3, 12) = 6800
            DATA_ARRAY(3, 13) = 6800
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6800
            DATA_ARRAY(2, 9) = 6800
            DATA_ARRAY(2, 10) = 6800
            DATA_ARRAY(2, 11) = 6800
            DATA_ARRAY(2, 12) = 6800
            DATA_ARRAY(2, 13) = 6800
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6800
            DATA_ARRAY(1, 10) = 6800
            DATA_ARRAY(1, 11) = 6800
            DATA_ARRAY(1, 12) = 6800
            DATA_ARRAY(1, 13) = 6800

            ' The 20 table. Rows 1 to 5 (+1000 ft and below) hold 6800 at every temperature, so a
            ' wind of 20 there gives 6800 whatever the temperature.
            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6800
            DATA_ARRAY2(7, 4) = 6800
            DATA_ARRAY2(7, 5) = 6800
            DATA_ARRAY2(7, 6) = 6800
            DATA_ARRAY2(7, 7) = 6800
            DATA_ARRAY2(7, 8) = 6800
            DATA_ARRAY2(7, 9) = 6800
            DATA_ARRAY2(7, 10) = 6800
            DATA_ARRAY2(7, 11) = 6800
            DATA_ARRAY2(7, 12) = 6770
            DATA_ARRAY2(7, 13) = 6670
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6800
            DATA_ARRAY2(6, 5) = 6800
            DATA_ARRAY2(6, 6) = 6800
            DATA_ARRAY2(6, 7) = 6800
            DATA_ARRAY2(6, 8) = 6800
            DATA_ARRAY2(6, 9) = 6800
            DATA_ARRAY2(6, 10) = 6800
            DATA_ARRAY2(6, 11) = 6800
            DATA_ARRAY2(6, 12) = 6800
            DATA_ARRAY2(6, 13) = 6740
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6800
            DATA_ARRAY2(5, 6) = 6800
            DATA_ARRAY2(5, 7) = 6800
            DATA_ARRAY2(5, 8) = 6800
            DATA_ARRAY2(5, 9) = 6800
            DATA_ARRAY2(5, 10) = 6800
            DATA_ARRAY2(5, 11) = 6800
            DATA_ARRAY2(5, 12) = 6800
            DATA_ARRAY2(5, 13) = 6800
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6800
            DATA_ARRAY2(4, 7) = 6800
            DATA_ARRAY2(4, 8) = 6800
            DATA_ARRAY2(4, 9) = 6800
            DATA_ARRAY2(4, 10) = 6800
            DATA_ARRAY2(4, 11) = 6800
            DATA_ARRAY2(4, 12) = 6800
            DATA_ARRAY2(4, 13) = 6800
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6800
            DATA_ARRAY2(3, 8) = 6800
            DATA_ARRAY2(3, 9) = 6800
            DATA_ARRAY2(3, 10) = 6800
            DATA_ARRAY2(3, 11) = 6800
            DATA_ARRAY2(3, 12) = 6800
            DATA_ARRAY2(3, 13) = 6800
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6800
            DATA_ARRAY2(2, 9) = 6800
            DATA_ARRAY2(2, 10) = 6800
            DATA_ARRAY2(2, 11) = 6800
            DATA_ARRAY2(2, 12) = 6800
            DATA_ARRAY2(2, 13) = 6800
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6800
            DATA_ARRAY2(1, 10) = 6800
            DATA_ARRAY2(1, 11) = 6800
            DATA_ARRAY2(1, 12) = 6800
            DATA_ARRAY2(1, 13) = 6800
        End If
        If ACTUAL_WIND_SPEED > 20 And ACTUAL_WIND_SPEED <= 25 Then
            W = ACTUAL_WIND_SPEED - 20
            DATA_ARRAY(7, 1) = 6800
            DATA_ARRAY(7, 2) = 6800
            DATA_ARRAY(7, 3) = 6800
            DATA_ARRAY(7, 4) = 6800
            DATA_ARRAY(7, 5) = 6800
            DATA_ARRAY(7, 6) = 6800
            DATA_ARRAY(7, 7) = 6800
            DATA_ARRAY(7, 8) = 6800
            DATA_ARRAY(7, 9) = 6800
            DATA_ARRAY(7, 10) = 6800
            DATA_ARRAY(7, 11) = 6800
            DATA_ARRAY(7, 12) = 6770
            DATA_ARRAY(7, 13) = 6670
            DATA_ARRAY(6, 1) = 6800
            DATA_ARRAY(6, 2) = 6800
            DATA_ARRAY(6, 3) = 6800
            DATA_ARRAY(6, 4) = 6800
            DATA_ARRAY(6, 5) = 6800
            DATA_ARRAY(6, 6) = 6800
            DATA_ARRAY(6, 7) = 6800
            DATA_ARRAY(6, 8) = 6800
            DATA_ARRAY(6, 9) = 6800
            DATA_ARRAY(6, 10) = 6800
            DATA_ARRAY(6, 11) = 6800
            DATA_ARRAY(6, 12) = 6800
            DATA_ARRAY(6, 13) = 6740
            DATA_ARRAY(5, 1) = 6800
            DATA_ARRAY(5, 2) = 6800
            DATA_ARRAY(5, 3) = 6800
            DATA_ARRAY(5, 4) = 6800
            DATA_ARRAY(5, 5) = 6800
            DATA_ARRAY(5, 6) = 6800
            DATA_ARRAY(5, 7) = 6800
            DATA_ARRAY(5, 8) = 6800
            DATA_ARRAY(5, 9) = 6800
            DATA_ARRAY(5, 10) = 6800
            DATA_ARRAY(5, 11) = 6800
            DATA_ARRAY(5, 12) = 6800
            DATA_ARRAY(5, 13) = 6800
            DATA_ARRAY(4, 1) = 6800
            DATA_ARRAY(4, 2) = 6800
            DATA_ARRAY(4, 3) = 6800
            DATA_ARRAY(4, 4) = 6800
            DATA_ARRAY(4, 5) = 6800
            DATA_ARRAY(4, 6) = 6800
            DATA_ARRAY(4, 7) = 6800
            DATA_ARRAY(4, 8) = 6800
            DATA_ARRAY(4, 9) = 6800
            DATA_ARRAY(4, 10) = 6800
            DATA_ARRAY(4, 11) = 6800
            DATA_ARRAY(4, 12) = 6800
            DATA_ARRAY(4, 13) = 6800
            DATA_ARRAY(3, 1) = 6800
            DATA_ARRAY(3, 2) = 6800
            DATA_ARRAY(3, 3) = 6800
            DATA_ARRAY(3, 4) = 6800
            DATA_ARRAY(3, 5) = 6800
            DATA_ARRAY(3, 6) = 6800
            DATA_ARRAY(3, 7) = 6800
            DATA_ARRAY(3, 8) = 6800
            DATA_ARRAY(3, 9) = 6800
            DATA_ARRAY(3, 10) = 6800
            DATA_ARRAY(3, 11) = 6800
            DATA_ARRAY(3, 12) = 6800
            DATA_ARRAY(3, 13) = 6800
            DATA_ARRAY(2, 1) = 6800
            DATA_ARRAY(2, 2) = 6800
            DATA_ARRAY(2, 3) = 6800
            DATA_ARRAY(2, 4) = 6800
            DATA_ARRAY(2, 5) = 6800
            DATA_ARRAY(2, 6) = 6800
            DATA_ARRAY(2, 7) = 6800
            DATA_ARRAY(2, 8) = 6800
            DATA_ARRAY(2, 9) = 6800
            DATA_ARRAY(2, 10) = 6800
            DATA_ARRAY(2, 11) = 6800
            DATA_ARRAY(2, 12) = 6800
            DATA_ARRAY(2, 13) = 6800
            DATA_ARRAY(1, 1) = 6800
            DATA_ARRAY(1, 2) = 6800
            DATA_ARRAY(1, 3) = 6800
            DATA_ARRAY(1, 4) = 6800
            DATA_ARRAY(1, 5) = 6800
            DATA_ARRAY(1, 6) = 6800
            DATA_ARRAY(1, 7) = 6800
            DATA_ARRAY(1, 8) = 6800
            DATA_ARRAY(1, 9) = 6800
            DATA_ARRAY(1, 10) = 6800
            DATA_ARRAY(1, 11) = 6800
            DATA_ARRAY(1, 12) = 6800
            DATA_ARRAY(1, 13) = 6800

            DATA_ARRAY2(7, 1) = 6800
            DATA_ARRAY2(7, 2) = 6800
            DATA_ARRAY2(7, 3) = 6800
            DATA_ARRAY2(7, 4) = 6800
            DATA_ARRAY2(7, 5) = 6800
            DATA_ARRAY2(7, 6) = 6800
            DATA_ARRAY2(7, 7) = 6800
            DATA_ARRAY2(7, 8) = 6800
            DATA_ARRAY2(7, 9) = 6800
            DATA_ARRAY2(7, 10) = 6800
            DATA_ARRAY2(7, 11) = 6800
            DATA_ARRAY2(7, 12) = 6770
            DATA_ARRAY2(7, 13) = 6670
            DATA_ARRAY2(6, 1) = 6800
            DATA_ARRAY2(6, 2) = 6800
            DATA_ARRAY2(6, 3) = 6800
            DATA_ARRAY2(6, 4) = 6800
            DATA_ARRAY2(6, 5) = 6800
            DATA_ARRAY2(6, 6) = 6800
            DATA_ARRAY2(6, 7) = 6800
            DATA_ARRAY2(6, 8) = 6800
            DATA_ARRAY2(6, 9) = 6800
            DATA_ARRAY2(6, 10) = 6800
            DATA_ARRAY2(6, 11) = 6800
            DATA_ARRAY2(6, 12) = 6800
            DATA_ARRAY2(6, 13) = 6740
            DATA_ARRAY2(5, 1) = 6800
            DATA_ARRAY2(5, 2) = 6800
            DATA_ARRAY2(5, 3) = 6800
            DATA_ARRAY2(5, 4) = 6800
            DATA_ARRAY2(5, 5) = 6800
            DATA_ARRAY2(5, 6) = 6800
            DATA_ARRAY2(5, 7) = 6800
            DATA_ARRAY2(5, 8) = 6800
            DATA_ARRAY2(5, 9) = 6800
            DATA_ARRAY2(5, 10) = 6800
            DATA_ARRAY2(5, 11) = 6800
            DATA_ARRAY2(5, 12) = 6800
            DATA_ARRAY2(5, 13) = 6800
            DATA_ARRAY2(4, 1) = 6800
            DATA_ARRAY2(4, 2) = 6800
            DATA_ARRAY2(4, 3) = 6800
            DATA_ARRAY2(4, 4) = 6800
            DATA_ARRAY2(4, 5) = 6800
            DATA_ARRAY2(4, 6) = 6800
            DATA_ARRAY2(4, 7) = 6800
            DATA_ARRAY2(4, 8) = 6800
            DATA_ARRAY2(4, 9) = 6800
            DATA_ARRAY2(4, 10) = 6800
            DATA_ARRAY2(4, 11) = 6800
            DATA_ARRAY2(4, 12) = 6800
            DATA_ARRAY2(4, 13) = 6800
            DATA_ARRAY2(3, 1) = 6800
            DATA_ARRAY2(3, 2) = 6800
            DATA_ARRAY2(3, 3) = 6800
            DATA_ARRAY2(3, 4) = 6800
            DATA_ARRAY2(3, 5) = 6800
            DATA_ARRAY2(3, 6) = 6800
            DATA_ARRAY2(3, 7) = 6800
            DATA_ARRAY2(3, 8) = 6800
            DATA_ARRAY2(3, 9) = 6800
            DATA_ARRAY2(3, 10) = 6800
            DATA_ARRAY2(3, 11) = 6800
            DATA_ARRAY2(3, 12) = 6800
            DATA_ARRAY2(3, 13) = 6800
            DATA_ARRAY2(2, 1) = 6800
            DATA_ARRAY2(2, 2) = 6800
            DATA_ARRAY2(2, 3) = 6800
            DATA_ARRAY2(2, 4) = 6800
            DATA_ARRAY2(2, 5) = 6800
            DATA_ARRAY2(2, 6) = 6800
            DATA_ARRAY2(2, 7) = 6800
            DATA_ARRAY2(2, 8) = 6800
            DATA_ARRAY2(2, 9) = 6800
            DATA_ARRAY2(2, 10) = 6800
            DATA_ARRAY2(2, 11) = 6800
            DATA_ARRAY2(2, 12) = 6800
            DATA_ARRAY2(2, 13) = 6800
            DATA_ARRAY2(1, 1) = 6800
            DATA_ARRAY2(1, 2) = 6800
            DATA_ARRAY2(1, 3) = 6800
            DATA_ARRAY2(1, 4) = 6800
            DATA_ARRAY2(1, 5) = 6800
            DATA_ARRAY2(1, 6) = 6800
            DATA_ARRAY2(1, 7) = 6800
            DATA_ARRAY2(1, 8) = 6800
            DATA_ARRAY2(1, 9) = 6800
            DATA_ARRAY2(1, 10) = 6800
            DATA_ARRAY2(1, 11) = 6800
            DATA_ARRAY2(1, 12) = 6800
            DATA_ARRAY2(1, 13) = 6800
        End If
        ' Converts pressure altitude to a fractional row number, with 500 ft per row and row 3 at
        ' 0 ft. QFE 1000 gives 377 ft, so the ratio is 377/500 + 3 = 3.754.
        X_Axis_Ratio = PressureAlt / 500 + 3
        D = ACTUAL_TEMP_C
        ' UpperRow becomes the first row whose number is at or above the ratio, so 3.754 gives row
        ' 4. If the ratio is above 6, the loop runs out and VB leaves the counter at 7.
        For UpperRow = 1 To 6
            ' The test is <=, so a ratio landing exactly on a row selects that row. QFE 1013 gives
            ' a ratio of 3, so UpperRow is 3. The altitude share used later is then 0, and row 3
            ' is used alone.
            If X_Axis_Ratio <= UpperRow Then Exit For
        Next
        ' C is the row below UpperRow, which is 500 ft lower. It is kept at 1 so that a ratio at
        ' or below 1 (QFE 1060 gives 0.274) uses row 1 for both rows. The altitude blend then
        ' returns the row 1 value.
        C = UpperRow - 1
        If C < 1 Then C = 1
        ' Clamping to -9 rather than -10 keeps G at 2 or more, so K never points at column 0,
        ' which holds zeros. At -9, L is 4 and the result is 0.8 of column 1 plus 0.2 of column 2.
        If D <= -10 Then D = -9
        ' 50 is already the last column. Any larger temperature reaching this point has already
        ' set the error flag, and it is pulled back onto column 13 for the calculation.
        If D >= 50 Then D = 50
        ' G becomes the first column whose temperature (5G-15) is at or above D. For example, 27
        ' gives G = 9 (30 degrees) and 50 gives G = 13.
        For G = 1 To 13
            ' D / 5 + 3 is the temperature as a fractional column number, the inverse of 5c-15.
            ' For example, 27 gives 8.4, and -9 gives 1.2, which selects G = 2.
            If D / 5 + 3 <= G Then Exit For
        Next
        ' K is the column 5 degrees colder than J, and the value lies between them.
        K = G - 1
        J = G
        ' L is how many degrees D sits below column J, from 0 up to but not including 5. For
        ' example, 30 - 27 = 3.
        L = (G * 5 - 15) - D
        ' The four cells around the point, read first from the lower-edge table DATA_ARRAY.
        M = DATA_ARRAY(UpperRow, K)
        N = DATA_ARRAY(UpperRow, J)
        A = DATA_ARRAY(C, K)
        B = DATA_ARRAY(C, J)
        ' Temperature blend on the higher-altitude row. L = 0 gives N and L = 5 would give M. At
        ' QFE 1000 and 27 degrees, row 4 has M = 6550 and N = 6465, so I = 85/5*3 + 6465 = 6516.
        I = (M - N) / 5 * L + N
        ' The same temperature blend on the lower row C. In the QFE 1000, 27-degree case, row 3
        ' has A = 6650 and B = 6550, so F = 100/5*3 + 6550 = 6610. H then becomes Int(94 * 0.246 +
        ' 6516) = 6539.
        F = (A - B) / 5 * L + B
        ' Reduces to (F - I) * (UpperRow - ratio) + I, where the fraction is the share toward the
        ' lower row C. With the calm table at QFE 1000 and 30 degrees: I = 6465 and F = 6550, so
        ' 85 * 0.246 + 6465 = 6485.9, truncated by Int to 6485. This is the weight at the lower
        ' wind edge.
        H = Int((F - I) / 500 * ((UpperRow - X_Axis_Ratio) * 500) + I)     'Temp array 1
        ' The same temperature and altitude steps are repeated on the upper-edge table. They must
        ' use the same K, J, L and rows as above.
        M = DATA_ARRAY2(UpperRow, K)
        N = DATA_ARRAY2(UpperRow, J)
        A = DATA_ARRAY2(C, K)
        B = DATA_ARRAY2(C, J)
        ' For the 27-degree case in the 5 table, row 4 has M = 6670 and N = 6590. That gives I =
        ' 80/5*3 + 6590 = 6638.
        I = (M - N) / 5 * L + N
        ' Row 3 of the 5 table has A = 6800 and B = 6650, so F = 150/5*3 + 6650 = 6740.
        ' TAKEOFFWEIGHT is then Int(102 * 0.246 + 6638) = 6663.
        F = (A - B) / 5 * L + B
        ' For the same case with the 5 table: I = 6590 and F = 6650, giving 60 * 0.246 + 6590 =
        ' 6604 after Int.
        TAKEOFFWEIGHT = Int((F - I) / 500 * ((UpperRow - X_Axis_Ratio) * 500) + I)   'Temp array 2
        ' Wind blend between the two edge results. W = 0 gives H and W = 5 gives TAKEOFFWEIGHT.
        ' For a wind of 3 in the case above: 119/5*3 + 6485 = 6556.
        ADJUSTED_TAKEOFFWEIGHT = Int(((TAKEOFFWEIGHT - H) / 5 * W) + H)

        ' 6800 is the largest entry in every table, and the result is held there.
        If ADJUSTED_TAKEOFFWEIGHT > 6800 Then
            ' When the altitude factor falls outside 0 to 1, the blend extrapolates beyond the
            ' table. QFE 944 gives a ratio of 7.002 and a factor of -1/500. This cap keeps any
            ' such result from rising above 6800.
            ADJUSTED_TAKEOFFWEIGHT = 6800
        End If

        ' The labels are written even when a check has failed. Only the Show call below depends on
        ' ERROR_COUNT.
        frmAW139PerfResults.lblOSQFE.Text = QFEHPA
        ' frmAW139PerfResults is the VB default form instance, so these labels belong to the same
        ' object that is shown at the end of this handler.
        frmAW139PerfResults.lblOSPAlt.Text = PAltDisplay
        frmAW139PerfResults.lblOSTemp.Text = TempDisplay
        ' This shows the wind after clamping to 20, and 0 when a QFE or temperature-limit check
        ' has zeroed it.
        frmAW139PerfResults.lblOSWindSpeed.Text = ACTUAL_WIND_SPEED
        ' Weights are whole numbers because every blend ends in Int. With QFE 1000, 27 degrees and
        ' a wind of 3, H = 6539 and TAKEOFFWEIGHT = 6663, so the label reads "6613 Kgs".
        frmAW139PerfResults.lblOSFinalWeight.Text = ADJUSTED_TAKEOFFWEIGHT & " Kgs"

        ' The same ACZFW value is subtracted below, so the two labels stay consistent with each
        ' other.
        frmAW139PerfResults.lblOSACZFW.Text = ACZFW

        Dim Disp As Double
        ' This is negative when ACZFW exceeds the computed weight. No floor is applied.
        Disp = ADJUSTED_TAKEOFFWEIGHT - ACZFW
        ' For example, a computed weight of 6613 and an ACZFW of 5000 give "1613 Kgs".
        frmAW139PerfResults.lblOSDISPLOAD.Text = Disp & " Kgs"

        ' On failure this form stays open with the offending box highlighted, so the user can
        ' re-enter the value.
        If ERROR_COUNT <> 1 Then
            ' The hide comes first, so the input form leaves the screen before the results form
            ' appears. Hiding rather than closing keeps the entered values for a return visit.
            Me.Hide()
            ' Show returns at once. The handler ends with both forms still alive and only the
            ' results form visible.
            frmAW139PerfResults.Show()
        End If

    End Sub
    ''' <summary>
    ''' Hide keeps this form and its entries, so returning to it shows the last values.
    ''' </summary>
    Private Sub cmdAC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        ' The hidden form keeps its entries, and the default instance of frmCGorPerfSelect is
        ' shown in its place.
        Me.Hide()
        frmCGorPerfSelect.Show()
    End Sub

    ''' <summary>
    ''' Empties the wind box and points the keypad at it. It also resets the other highlights so
    ''' only the wind box shows green.
    ''' </summary>
    Private Sub clrWindSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrWindSpeed.Click
        ' Clearing the text before routing the keypad here means the next digits start a new wind
        ' value rather than appending to the old one.
        txtOSWindSpeed.Text = ""
        txtOSWindSpeed.BackColor = Color.LightGreen
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.White
        ' TEXTFOCUS is the routing flag read by every keypad digit handler. Only the exact string
        ' "WINDSPEED" sends digits to the wind box.
        TEXTFOCUS = "WINDSPEED"
    End Sub

    ''' <summary>
    ''' Empties the QFE box and points the keypad at it.
    ''' </summary>
    Private Sub clrQFE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrQFE.Click
        ' After clearing, four presses fill the box. For example, 1, 0, 1 and 3 give "1013", which
        ' Next accepts.
        txtOSQFE.Text = ""
        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.LightGreen
        TEXTFOCUS = "QFE"
    End Sub

    ''' <summary>
    ''' Focusing the wind box points the keypad at it, as its CLR button does, without emptying it.
    ''' </summary>
    Private Sub txtOSWindSpeed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSWindSpeed.GotFocus
        ' The text is left as it is, so new digits append to any existing wind value until the
        ' 2-character cap is reached.
        txtOSWindSpeed.BackColor = Color.LightGreen
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.White
        TEXTFOCUS = "WINDSPEED"
    End Sub

    ''' <summary>
    ''' Marks the temperature control as active and the other two boxes as inactive. The temperature
    ''' value itself is changed with the up-down arrows, not the keypad.
    ''' </summary>
    Private Sub txtOSTemp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSTemp.GotFocus
        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.LightGreen
        txtOSQFE.BackColor = Color.White
        ' The keypad handlers test only for "WINDSPEED", so with "TEMP" set the digits go to the
        ' QFE box.
        TEXTFOCUS = "TEMP"
    End Sub

    ''' <summary>
    ''' Focusing the QFE box routes keypad digits here without emptying it. New digits append until
    ''' the 4-character cap is reached.
    ''' </summary>
    Private Sub txtOSQFE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSQFE.GotFocus
        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.LightGreen
        TEXTFOCUS = "QFE"
    End Sub

    ''' <summary>
    ''' Keypad digit handler, the same in cmd0 to cmd9. It appends the digit to the wind box when
    ''' TEXTFOCUS is "WINDSPEED" and to the QFE box in every other case, including when TEXTFOCUS is
    ''' unset.
    ''' </summary>
    Private Sub cmd0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        Dim TEMP_LEN As Integer
        ' In VB, = binds tighter than Not, so Not applies to the Boolean result of the comparison.
        ' An unset TEXTFOCUS compares unequal, and the digit goes to the QFE box.
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            ' A 4-character cap, matching the QFE box MaxLength. Further presses are ignored.
            If TEMP_LEN < 4 Then
                ' A leading zero is kept as text. "0999" reads as 999 at Next and fails the
                ' low-QFE check.
                txtOSQFE.Text = txtOSQFE.Text & "0"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            ' A 2-character cap, matching the wind box MaxLength.
            If TEMP_LEN < 2 Then
                ' A wind of "0" or "00" reads as 0 at Next and is treated as calm, not as missing.
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 1. With the wind box holding "2", this press makes "21", which the Next handler later
    ''' treats as 20.
    ''' </summary>
    Private Sub cmd1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "1"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 2. The cap counts characters, not value. Once the QFE box holds four digits, a fifth
    ''' press is dropped rather than replacing a digit.
    ''' </summary>
    Private Sub cmd2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "2"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "2"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 3. Routing is decided on each press from TEXTFOCUS, so clicking another box between
    ''' presses splits the digits across boxes.
    ''' </summary>
    Private Sub cmd3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "3"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "3"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 4. No range is checked while typing. A QFE such as "9444" is judged only when Next is
    ''' pressed, where it fails the high check.
    ''' </summary>
    Private Sub cmd4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "4"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "4"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 5. After the temperature box sets TEXTFOCUS to "TEMP", this press still appends to the
    ''' QFE box. For example, "101" becomes "1015".
    ''' </summary>
    Private Sub cmd5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "5"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "5"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 6. Each press reads the target box's current length, so the cap applies to whichever
    ''' box the press goes to.
    ''' </summary>
    Private Sub cmd6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "6"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "6"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 7. A wind of "7" reaches Next as W = 2 in the 5 to 10 band, that is 40 percent of the
    ''' way from the 5 table result to the 10 table result.
    ''' </summary>
    Private Sub cmd7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "7"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "7"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 8. This handler's name lacks the _1 suffix of its neighbours, but the Handles clause
    ''' is what binds it to cmd8.
    ''' </summary>
    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "8"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "8"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digit 9. A QFE of "9" followed by Next fails the low check, since 9 is below 944, and the
    ''' box is cleared.
    ''' </summary>
    Private Sub cmd9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        Dim TEMP_LEN As Integer
        If Not TEXTFOCUS = "WINDSPEED" Then
            TEMP_LEN = Len(txtOSQFE.Text)
            If TEMP_LEN < 4 Then
                txtOSQFE.Text = txtOSQFE.Text & "9"
            End If
        Else
            TEMP_LEN = Len(txtOSWindSpeed.Text)
            If TEMP_LEN < 2 Then
                txtOSWindSpeed.Text = txtOSWindSpeed.Text & "9"
            End If
        End If
    End Sub

End Class
