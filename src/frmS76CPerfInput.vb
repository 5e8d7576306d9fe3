''' <summary>
''' Collects offshore wind speed, outside air temperature, platform QFE and an engine option, and
''' turns them into two maximum-weight figures that are written to frmS76CPerfResults. The Next
''' handler checks the inputs in a fixed order and derives pressure and density altitude from them.
''' It interpolates one weight from a density-altitude table and a second from wind-banded tables by
''' pressure altitude and temperature, and subtracts the shared ACZFW value from each to give a
''' disposable load. The first failed check sets a flag that keeps the results form hidden. The
''' digit buttons act as one on-screen keypad and append to whichever box the shared TEXTFOCUS value
''' names; the focus and clear handlers set that value.
''' </summary>
Public Class frmS76CPerfInput

    Private Sub cmdAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs every check and both calculations in one pass per click. Calculation carries on after a
    ''' failed check and still fills labels on frmS76CPerfResults, but the form swap at the end only
    ''' happens when ErrDisp is still 0, so a failed check leaves the pilot on this form.
    ''' </summary>
    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim I As Integer
        ' Pressure altitude expressed as a fractional row position in the HGE15 and HGE25 tables.
        Dim HGELimit As Double
        Dim HOGEHInt As Double
        Dim HOGEH2 As Double
        ' 0 while no check has failed and 1 after the first failure. Every check tests it before
        ' showing a message, so each click shows at most one message.
        Dim ErrDisp As Integer
        Dim DispLoad As Double
        Dim HOGETemp As Double
        ' The second weight figure, built from the wind-banded tables, capped, then reduced by the
        ' low-wind and engine-option deductions.
        Dim HOGE5Hoffset As Double
        Dim HOGE25 As Double
        Dim HOGE15 As Double
        Dim HOGET3 As Double
        Dim HOGET2 As Double
        Dim HOGET4 As Double
        Dim HOGE15T1 As Double
        Dim HOGE25T1 As Double
        Dim HOGE151 As Double
        Dim HOGE251 As Double
        Dim HOGE151T As Double
        Dim HOGE251T As Double
        Dim HOGE15T2 As Double
        Dim HOGE25T2 As Double
        Dim HOGE152 As Double
        Dim HOGE252 As Double
        Dim HOGE152T As Double
        Dim HOGE252T As Double
        ' Both tables are sized later by ReDim. Each wind band loads them afresh before the
        ' two-dimensional lookup.
        Dim HGE25(,) As Integer
        Dim HGE15(,) As Integer
        Dim HOGE5p As Double
        ' Indexes 1 to 40 hold the grid; index 0 is never read.
        Dim DensityAltGrid(40) As Integer
        Dim DensityAltRange As Double
        Dim DensityAlt As Double
        Dim OSFactoredWindSpeed As Integer
        Dim FinalWeight As Double
        ' Set to 1 when the factored wind is under 5 kt; it decides whether the low-wind label is
        ' shown.
        Dim LowWind As Integer
        Dim DensityAlt25 As Double
        Dim DensityAlt15 As Double
        Dim HOGEHoffset25 As Double
        Dim HOGEHoffset15 As Double
        Dim PAlt As Double
        Dim PAltDisplay As String
        Dim QFEInHg As Double
        Dim OSQFE As Integer
        Dim OSTemp As Integer
        Dim OSTempDegF As Double
        Dim ISATemp As Double
        Dim OSTempDegR As Double
        Dim TempDisplay As String
        ' The first weight figure in whole pounds, interpolated from the density-altitude table
        ' for the chosen engine option.
        Dim HOGE5APS As Double
        Dim HOGEHoffsetA(40) As Integer
        Dim HOGE5HoffsetA(40) As Integer
        Dim HOGE3HoffsetA(40) As Integer
        Dim HOGE3p As Double
        Dim HOGEp As Double
        Dim OSWindSpeed As Integer
        ' Wind credit in lb added to the first weight figure; it stays 0 for factored winds under
        ' 4 kt.
        Dim KIASWeight As Integer
        ' Only indexes 4 to 15 are filled and read.
        Dim KIASOffset(15) As Integer
        Dim EngineSpec As Integer
        Dim HOGETInt As Integer
        ' Knots above the lower edge of the current 5 kt wind band, 0 to 5. It stays at its
        ' default of 0 when the factored wind is 0, because that branch never sets it.
        Dim OSWSOffset As Integer
        Dim KIASInt As Integer
        Dim inputMsg As String
        Dim titleMsg As String
        Dim styleMsg As MsgBoxStyle
        Dim response As MsgBoxResult

        ErrDisp = 0
        LowWind = 0
        ' Only one of the three can be checked, and OptSpec2 starts checked, so EngineSpec is 2
        ' unless the pilot picks another. It selects the density-altitude table and the deduction
        ' applied near the end.
        If optSpec0.Checked = True Then EngineSpec = 0
        If optSpec1.Checked = True Then EngineSpec = 1
        If optSpec2.Checked = True Then EngineSpec = 2

        ' Val reads the leading digits and gives 0 for an empty or non-numeric box. For this
        ' reason the empty test below checks the text rather than this number. The keypad limits
        ' the entry to two digits, so the value is 0 to 99.
        OSWindSpeed = Microsoft.VisualBasic.Val(txtOSWindSpeed.Text)

        'check input data- If parameters not entered produce error msg
        'otherwise continue with rest of subroutine
        If txtOSWindSpeed.Text = "" And ErrDisp <> 1 Then

            OSWindSpeed = 0
            inputMsg = "You have not entered the wind speed. Please enter the wind speed now."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "Wind speed missing!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            ' OK is the only button in an OkOnly box, so this branch runs once the message is
            ' dismissed.
            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                txtOSWindSpeed.Text = ""
                txtOSWindSpeed.BackColor = Color.LightGreen
            End If

        End If

        ' Val returns a Double, which is rounded to a whole degree when it is assigned to the
        ' Integer. An empty box reads as 0 C and passes the range checks below.
        OSTemp = Microsoft.VisualBasic.Val(txtOSTemp.Text)

        ' The accepted temperature range is -34 to 49 C inclusive, and each end has its own
        ' message.
        If OSTemp < -34 And ErrDisp <> 1 Then
            inputMsg = "The temperature you have entered is out of limits. The S76C must not be operated in temperatures below -34 degrees C."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "Temperature out of limits!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
            End If

        End If

        If OSTemp > 49 And ErrDisp <> 1 Then
            inputMsg = "The temperature you have entered is out of limits. The S76C must not be operated in temperatures above 49 degrees C."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "Temperature out of limits!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
            End If

        End If

        ' OSTempDegF is the OAT in degrees F, and OSTempDegR is the same in degrees Rankine, as the
        ' density-altitude formula needs. Example: 15 C gives 59 F and 518.69 R.
        OSTempDegF = OSTemp * 1.8 + 32
        OSTempDegR = OSTempDegF + 459.69

        ' Emptiness is tested before range. An empty box sets ErrDisp, so the two range checks
        ' that follow are skipped and only this message appears.
        If txtOSQFE.Text = "" And ErrDisp <> 1 Then
            OSWindSpeed = 0

            inputMsg = "You have not entered the platform QFE. Please enter the platform QFE now."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "QFE not set!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If
        End If

        ' The accepted QFE range is 944 to 1060 inclusive. With the formula below, this keeps
        ' pressure altitude between -1363 ft (at 1060) and +2001 ft (at 944).
        If Microsoft.VisualBasic.Val(txtOSQFE.Text) < 944 And ErrDisp <> 1 Then
            OSWindSpeed = 0
            inputMsg = "The QFE you have entered seems too low. Please try again."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "QFE error!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If

        End If

        If Microsoft.VisualBasic.Val(txtOSQFE.Text) > 1060 And ErrDisp <> 1 Then
            OSWindSpeed = 0
            inputMsg = "The QFE you have entered seems too high. Please try again."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "QFE error!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                txtOSQFE.Text = ""
                txtOSQFE.BackColor = Color.LightGreen
            End If

        End If

        'Calculate parameters

        OSQFE = Microsoft.VisualBasic.Val(txtOSQFE.Text)
        ' Pressure altitude at 29 ft per unit of QFE below 1013. QFE 1003 gives +290 ft and QFE
        ' 1020 gives -203 ft.
        PAlt = (1013 - OSQFE) * 29
        ' Converts hPa to inches of mercury for the density-altitude formula; 1013 gives about
        ' 29.913 inHg.
        QFEInHg = Microsoft.VisualBasic.Val(txtOSQFE.Text) / 33.8653

        'Check if outside of approximate HOGE TLChart limit OAT = ISA + 37 degrees C, viz
        'OAT = 15 - 1.98mbar per 100 feet
        ISATemp = Format(15 - (PAlt * 0.0019812), "####")

        If OSTemp > ISATemp + 37 And ErrDisp <> 1 Then
            OSWindSpeed = 0
            inputMsg = "The temperature and Platform QFE combination are such that the S76C operating temperature limitation of ISA + 37 degrees C will been exceeded. The flight cannot proceed under such conditions."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "Temperature exceedance"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
            End If
        End If

        'Check if the platform QFE and temperature will give a density altitude
        'less than 2000' as this program only provides performance figures up to
        'a density altitude of 2000'
        DensityAlt = Format(145366 * (1 - (17.326 * QFEInHg / OSTempDegR) ^ 0.235), "####0")

        If DensityAlt > 2000 And ErrDisp <> 1 Then
            OSWindSpeed = 0
            inputMsg = "The temperature and Platform QFE combination gives a density altitude that exceeds 2000 feet. This program provides offshore performance data up to 2000' density altitude. Please use the performance data in the S76C flight manual."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "Density Altitude limit!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
            End If
        End If

        ' The grid runs from -1900 to 2000 ft in 100 ft steps. The three weight arrays that follow
        ' share these indexes row for row. The quoted values convert to Integer on assignment.
        DensityAltGrid(1) = "-1900"
        DensityAltGrid(2) = "-1800"
        DensityAltGrid(3) = "-1700"
        DensityAltGrid(4) = "-1600"
        DensityAltGrid(5) = "-1500"
        DensityAltGrid(6) = "-1400"
        DensityAltGrid(7) = "-1300"
        DensityAltGrid(8) = "-1200"
        DensityAltGrid(9) = "-1100"
        DensityAltGrid(10) = "-1000"
        DensityAltGrid(11) = "-900"
        DensityAltGrid(12) = "-800"
        DensityAltGrid(13) = "-700"
        DensityAltGrid(14) = "-600"
        DensityAltGrid(15) = "-500"
        DensityAltGrid(16) = "-400"
        DensityAltGrid(17) = "-300"
        DensityAltGrid(18) = "-200"
        DensityAltGrid(19) = "-100"
        DensityAltGrid(20) = "0"
        DensityAltGrid(21) = "100"
        DensityAltGrid(22) = "200"
        DensityAltGrid(23) = "300"
        DensityAltGrid(24) = "400"
        DensityAltGrid(25) = "500"
        DensityAltGrid(26) = "600"
        DensityAltGrid(27) = "700"
        DensityAltGrid(28) = "800"
        DensityAltGrid(29) = "900"
        DensityAltGrid(30) = "1000"
        DensityAltGrid(31) = "1100"
        DensityAltGrid(32) = "1200"
        DensityAltGrid(33) = "1300"
        DensityAltGrid(34) = "1400"
        DensityAltGrid(35) = "1500"
        DensityAltGrid(36) = "1600"
        DensityAltGrid(37) = "1700"
        DensityAltGrid(38) = "1800"
        DensityAltGrid(39) = "1900"
        DensityAltGrid(40) = "2000"

        ' Weight in lb at each grid altitude when EngineSpec is 0. The values fall as density
        ' altitude rises.
        HOGEHoffsetA(1) = "12000"
        HOGEHoffsetA(2) = "11985"
        HOGEHoffsetA(3) = "11945"
        HOGEHoffsetA(4) = "11905"
        HOGEHoffsetA(5) = "11865"
        HOGEHoffsetA(6) = "11825"
        HOGEHoffsetA(7) = "11785"
        HOGEHoffsetA(8) = "11745"
        HOGEHoffsetA(9) = "11702"
        HOGEHoffsetA(10) = "11659"
        HOGEHoffsetA(11) = "11616"
        HOGEHoffsetA(12) = "11573"
        HOGEHoffsetA(13) = "11530"
        HOGEHoffsetA(14) = "11485"
        HOGEHoffsetA(15) = "11443"
        HOGEHoffsetA(16) = "11401"
        HOGEHoffsetA(17) = "11359"
        HOGEHoffsetA(18) = "11317"
        HOGEHoffsetA(19) = "11275"
        HOGEHoffsetA(20) = "11234"
        HOGEHoffsetA(21) = "11190"
        HOGEHoffsetA(22) = "11146"
        HOGEHoffsetA(23) = "11102"
        HOGEHoffsetA(24) = "11058"
        HOGEHoffsetA(25) = "11014"
        HOGEHoffsetA(26) = "10970"
        HOGEHoffsetA(27) = "10927"
        HOGEHoffsetA(28) = "10883"
        HOGEHoffsetA(29) = "10839"
        HOGEHoffsetA(30) = "10795"
        HOGEHoffsetA(31) = "10751"
        HOGEHoffsetA(32) = "10707"
        HOGEHoffsetA(33) = "10663"
        HOGEHoffsetA(34) = "10619"
        HOGEHoffsetA(35) = "10575"
        HOGEHoffsetA(36) = "10530"
        HOGEHoffsetA(37) = "10485"
        HOGEHoffsetA(38) = "10440"
        HOGEHoffsetA(39) = "10395"
        HOGEHoffsetA(40) = "10350"

        ' The same grid for EngineSpec 1. Rows 1 to 3 all hold 12000, so a density altitude up to
        ' -1700 ft gives a flat 12000.
        HOGE5HoffsetA(1) = "12000"
        HOGE5HoffsetA(2) = "12000"
        HOGE5HoffsetA(3) = "12000"
        HOGE5HoffsetA(4) = "11980"
        HOGE5HoffsetA(5) = "11940"
        HOGE5HoffsetA(6) = "11900"
        HOGE5HoffsetA(7) = "11860"
        HOGE5HoffsetA(8) = "11820"
        HOGE5HoffsetA(9) = "11782"
        HOGE5HoffsetA(10) = "11744"
        HOGE5HoffsetA(11) = "11706"
        HOGE5HoffsetA(12) = "11668"
        HOGE5HoffsetA(13) = "11630"
        HOGE5HoffsetA(14) = "11579"
        HOGE5HoffsetA(15) = "11530"
        HOGE5HoffsetA(16) = "11482"
        HOGE5HoffsetA(17) = "11433"
        HOGE5HoffsetA(18) = "11385"
        HOGE5HoffsetA(19) = "11344"
        HOGE5HoffsetA(20) = "11305"
        HOGE5HoffsetA(21) = "11262"
        HOGE5HoffsetA(22) = "11220"
        HOGE5HoffsetA(23) = "11177"
        HOGE5HoffsetA(24) = "11133"
        HOGE5HoffsetA(25) = "11089"
        HOGE5HoffsetA(26) = "11045"
        HOGE5HoffsetA(27) = "11002"
        HOGE5HoffsetA(28) = "10958"
        HOGE5HoffsetA(29) = "10914"
        HOGE5HoffsetA(30) = "10870"
        HOGE5HoffsetA(31) = "10826"
        HOGE5HoffsetA(32) = "10782"
        HOGE5HoffsetA(33) = "10738"
        HOGE5HoffsetA(34) = "10694"
        HOGE5HoffsetA(35) = "10650"
        HOGE5HoffsetA(36) = "10605"
        HOGE5HoffsetA(37) = "10560"
        HOGE5HoffsetA(38) = "10515"
        HOGE5HoffsetA(39) = "10470"
        HOGE5HoffsetA(40) = "10425"

        ' The same grid for EngineSpec 2. Rows 1 to 5 hold 12000, so the flat part reaches -1500
        ' ft.
        HOGE3HoffsetA(1) = "12000"
        HOGE3HoffsetA(2) = "12000"
        HOGE3HoffsetA(3) = "12000"
        HOGE3HoffsetA(4) = "12000"
        HOGE3HoffsetA(5) = "12000"
        HOGE3HoffsetA(6) = "11990"
        HOGE3HoffsetA(7) = "11950"
        HOGE3HoffsetA(8) = "11910"
        HOGE3HoffsetA(9) = "11872"
        HOGE3HoffsetA(10) = "11834"
        HOGE3HoffsetA(11) = "11796"
        HOGE3HoffsetA(12) = "11763"
        HOGE3HoffsetA(13) = "11730"
        HOGE3HoffsetA(14) = "11672"
        HOGE3HoffsetA(15) = "11617"
        HOGE3HoffsetA(16) = "11562"
        HOGE3HoffsetA(17) = "11507"
        HOGE3HoffsetA(18) = "11452"
        HOGE3HoffsetA(19) = "11413"
        HOGE3HoffsetA(20) = "11375"
        HOGE3HoffsetA(21) = "11334"
        HOGE3HoffsetA(22) = "11293"
        HOGE3HoffsetA(23) = "11252"
        HOGE3HoffsetA(24) = "11208"
        HOGE3HoffsetA(25) = "11164"
        HOGE3HoffsetA(26) = "11120"
        HOGE3HoffsetA(27) = "11077"
        HOGE3HoffsetA(28) = "11033"
        HOGE3HoffsetA(29) = "10989"
        HOGE3HoffsetA(30) = "10945"
        HOGE3HoffsetA(31) = "10901"
        HOGE3HoffsetA(32) = "10857"
        HOGE3HoffsetA(33) = "10813"
        HOGE3HoffsetA(34) = "10769"
        HOGE3HoffsetA(35) = "10725"
        HOGE3HoffsetA(36) = "10680"
        HOGE3HoffsetA(37) = "10635"
        HOGE3HoffsetA(38) = "10590"
        HOGE3HoffsetA(39) = "10545"
        HOGE3HoffsetA(40) = "10500"

        For I = 2 To 39
            If DensityAlt <= DensityAltGrid(I) Then Exit For
        Next I

        ' The bracketing rows are always 100 ft apart, so DensityAltRange below is 100.
        DensityAlt15 = DensityAltGrid(I - 1)
        DensityAlt25 = DensityAltGrid(I)

        ' EngineSpec defaults to 0, so if no option reads as checked, the EngineSpec 0 column is
        ' used.
        If EngineSpec = 0 Then
            HOGEHoffset15 = HOGEHoffsetA(I - 1)
            HOGEHoffset25 = HOGEHoffsetA(I)
        End If
        If EngineSpec = 1 Then
            HOGEHoffset15 = HOGE5HoffsetA(I - 1)
            HOGEHoffset25 = HOGE5HoffsetA(I)
        End If
        If EngineSpec = 2 Then
            HOGEHoffset15 = HOGE3HoffsetA(I - 1)
            HOGEHoffset25 = HOGE3HoffsetA(I)
        End If

        ' Linear interpolation between the two bracketing rows. Example, spec 0 at DensityAlt = 250:
        ' the 200 and 300 ft rows hold 11146 and 11102, so HOGEp = -44, HOGE5p = 50 and HOGE3p =
        ' -22, giving 11124 lb.
        DensityAltRange = DensityAlt25 - DensityAlt15
        HOGEp = HOGEHoffset25 - HOGEHoffset15

        ' The distance below the upper row. A DensityAlt that equals a grid value gives 0 here and
        ' returns that row's weight exactly.
        HOGE5p = DensityAlt25 - DensityAlt
        HOGE3p = (HOGEp / DensityAltRange) * HOGE5p
        ' Format with "#####" rounds to whole pounds, and the string converts back to Double on
        ' assignment.
        HOGE5APS = Format(HOGEHoffset25 - HOGE3p, "#####")
        FinalWeight = HOGE5APS

        'Add the weight benefit of the factored (half) wind speed
        OSFactoredWindSpeed = Int((OSWindSpeed * 10 + 0.5) / 10 / 2)

        ' Wind credit in lb for each whole knot of factored wind from 4 to 15.
        KIASOffset(4) = "0"
        KIASOffset(5) = "100"
        KIASOffset(6) = "140"
        KIASOffset(7) = "180"
        KIASOffset(8) = "240"
        KIASOffset(9) = "320"
        KIASOffset(10) = "400"
        KIASOffset(11) = "480"
        KIASOffset(12) = "560"
        KIASOffset(13) = "630"
        KIASOffset(14) = "690"
        KIASOffset(15) = "750"

        ' KIASWeight is reset to 0 on every miss, so a factored wind outside 4 to 15 leaves 0
        ' after the loop. Example: a 20 kt actual wind gives 10 kt factored and a 400 lb credit.
        For KIASInt = 4 To 15
            If OSFactoredWindSpeed = KIASInt Then
                KIASWeight = KIASOffset(KIASInt)
                Exit For
            End If
            KIASWeight = 0
        Next KIASInt

        ' Above 15 kt factored, the credit stays at the 15 kt value of 750 lb.
        If OSFactoredWindSpeed >= 15 Then KIASWeight = 750

        ' Example: a table weight of 11124 lb plus a 400 lb credit gives 11524 lb.
        FinalWeight = FinalWeight + KIASWeight
        ' The cap comes before the low-wind deduction, so once that deduction runs FinalWeight is
        ' at most 11400. The lblLowWind test below then depends on LowWind alone.
        If FinalWeight > 11700 Then FinalWeight = 11700

        ' Factored wind under 5 kt (actual wind under 10 kt) costs 300 lb; LowWind records this for
        ' the low-wind label.
        If OSFactoredWindSpeed < 5 Then
            FinalWeight = FinalWeight - 300
            LowWind = 1
        End If

        ' Positive altitudes get an explicit plus sign. Zero and negative values show as the bare
        ' number, and a negative number already carries its minus sign.
        If PAlt > 0 Then
            PAltDisplay = "+" & PAlt
        Else
            PAltDisplay = PAlt
        End If

        ' The same sign rule is applied to the temperature.
        If OSTemp > 0 Then
            TempDisplay = "+" & OSTemp
        Else
            TempDisplay = OSTemp
        End If

        'Display results on Output form
        frmS76CPerfResults.lblOSQFE.Text = OSQFE
        frmS76CPerfResults.lblOSPAlt.Text = PAltDisplay
        frmS76CPerfResults.lblOSTemp.Text = TempDisplay
        frmS76CPerfResults.lblOSWindSpeed.Text = OSWindSpeed
        ' This label shows the factored wind before it is clamped to the 0 to 30 kt table range
        ' further down.
        frmS76CPerfResults.lblOSFactoredWindSpeed.Text = OSFactoredWindSpeed

        frmS76CPerfResults.lblOSFinalWeight.Text = FinalWeight & " lbs"
        frmS76CPerfResults.lblOSACZFW.Text = ACZFW
        ' The disposable load is the weight limit less ACZFW, which this form reads but never
        ' sets. With an ACZFW of 8500, 11524 gives 3024 lbs.
        DispLoad = FinalWeight - ACZFW
        frmS76CPerfResults.lblOSDISPLOAD.Text = DispLoad & " lbs"
        If LowWind = 1 And FinalWeight < 11700 Then
            frmS76CPerfResults.lblLowWind.Visible = True
        Else
            frmS76CPerfResults.lblLowWind.Visible = False
        End If

        '______________________________________________________________________
        'PRELIMINARY TLCHART PART OF PROGRAM FOR DISPLAY PURPOSES ONLY
        'RADALT preset to 50 ft
        'REDUCED TRANSMISSION OIL TEMPERATURE FOR EXTERNAL LOAD OPERATIONS
        'IS NOT ADDED TO H100 and H150
        'Cannot depart OGE with asymmetrical power
        'Depart channel where restriction exists
        '_______________________________________________________________________

        ReDim HGE15(4, 10) ' as an integer
        ReDim HGE25(4, 10) ' as an integer

        ' Setup arrays

        If OSFactoredWindSpeed > 30 Then OSFactoredWindSpeed = 30
        If OSFactoredWindSpeed < 0 Then OSFactoredWindSpeed = 0

        ' At zero factored wind OSWSOffset keeps its default of 0, so the wind interpolation
        ' returns the HGE15 result alone.
        If OSFactoredWindSpeed <= 0 Then

            'Speed 0 deg
            HGE15(4, 1) = "11100"
            HGE15(4, 2) = "10860"
            HGE15(4, 3) = "10700"
            HGE15(4, 4) = "10480"
            HGE15(4, 5) = "10260"
            HGE15(4, 6) = "10100"
            HGE15(4, 7) = "9840"
            HGE15(4, 8) = "9640"
            HGE15(4, 9) = "9400"
            HGE15(4, 10) = "9200"
            'Speed 5 deg
            HGE15(3, 1) = "11570"
            HGE15(3, 2) = "11320"
            HGE15(3, 3) = "11100"
            HGE15(3, 4) = "10880"
            HGE15(3, 5) = "10660"
            HGE15(3, 6) = "10440"
            HGE15(3, 7) = "10200"
            HGE15(3, 8) = "10000"
            HGE15(3, 9) = "9800"
            HGE15(3, 10) = "9570"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11600"
            HGE15(2, 4) = "11360"
            HGE15(2, 5) = "11100"
            HGE15(2, 6) = "10850"
            HGE15(2, 7) = "10630"
            HGE15(2, 8) = "10380"
            HGE15(2, 9) = "10160"
            HGE15(2, 10) = "9900"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11560"
            HGE15(1, 6) = "11340"
            HGE15(1, 7) = "11070"
            HGE15(1, 8) = "10830"
            HGE15(1, 9) = "10600"
            HGE15(1, 10) = "10350"

            'Speed 0 deg
            HGE25(4, 1) = "11110"
            HGE25(4, 2) = "10860"
            HGE25(4, 3) = "10700"
            HGE25(4, 4) = "10480"
            HGE25(4, 5) = "10260"
            HGE25(4, 6) = "10100"
            HGE25(4, 7) = "9840"
            HGE25(4, 8) = "9640"
            HGE25(4, 9) = "9400"
            HGE25(4, 10) = "9200"
            'Speed 5 deg
            HGE25(3, 1) = "11570"
            HGE25(3, 2) = "11320"
            HGE25(3, 3) = "11100"
            HGE25(3, 4) = "10880"
            HGE25(3, 5) = "10660"
            HGE25(3, 6) = "10440"
            HGE25(3, 7) = "10200"
            HGE25(3, 8) = "10000"
            HGE25(3, 9) = "9800"
            HGE25(3, 10) = "9570"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11600"
            HGE25(2, 4) = "11360"
            HGE25(2, 5) = "11100"
            HGE25(2, 6) = "10850"
            HGE25(2, 7) = "10630"
            HGE25(2, 8) = "10380"
            HGE25(2, 9) = "10160"
            HGE25(2, 10) = "9900"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11560"
            HGE25(1, 6) = "11340"
            HGE25(1, 7) = "11070"
            HGE25(1, 8) = "10830"
            HGE25(1, 9) = "10600"
            HGE25(1, 10) = "10350"
        End If

        '_______________________
        If OSFactoredWindSpeed > 0 And OSFactoredWindSpeed <= 5 Then

            ' From here on each band spans 5 kt. HGE15 gets the table for the band's lower edge
            ' and HGE25 the table for its upper edge, and OSWSOffset is the number of knots above
            ' the lower edge, 1 to 5. The upper-edge table of each band is repeated as the
            ' lower-edge table of the next band.
            OSWSOffset = OSFactoredWindSpeed
            'Speed 0 deg
            HGE15(4, 1) = "11110"
            HGE15(4, 2) = "10860"
            HGE15(4, 3) = "10700"
            HGE15(4, 4) = "10480"
            HGE15(4, 5) = "10260"
            HGE15(4, 6) = "10100"
            HGE15(4, 7) = "9840"
            HGE15(4, 8) = "9640"
            HGE15(4, 9) = "9400"
            HGE15(4, 10) = "9200"
            'Speed 5 deg
            'speed 7, 100% power
            HGE15(3, 1) = "11570"
            HGE15(3, 2) = "11320"
            HGE15(3, 3) = "11100"
            HGE15(3, 4) = "10880"
            HGE15(3, 5) = "10660"
            HGE15(3, 6) = "10440"
            HGE15(3, 7) = "10200"
            HGE15(3, 8) = "10000"
            HGE15(3, 9) = "9800"
            HGE15(3, 10) = "9570"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11600"
            HGE15(2, 4) = "11360"
            HGE15(2, 5) = "11100"
            HGE15(2, 6) = "10850"
            HGE15(2, 7) = "10630"
            HGE15(2, 8) = "10380"
            HGE15(2, 9) = "10160"
            HGE15(2, 10) = "9900"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11560"
            HGE15(1, 6) = "11340"
            HGE15(1, 7) = "11070"
            HGE15(1, 8) = "10830"
            HGE15(1, 9) = "10600"
            HGE15(1, 10) = "10350"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11250"
            HGE25(4, 2) = "11000"
            HGE25(4, 3) = "10840"
            HGE25(4, 4) = "10640"
            HGE25(4, 5) = "10450"
            HGE25(4, 6) = "10280"
            HGE25(4, 7) = "10060"
            HGE25(4, 8) = "9860"
            HGE25(4, 9) = "9630"
            HGE25(4, 10) = "9450"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11460"
            HGE25(3, 3) = "11340"
            HGE25(3, 4) = "11060"
            HGE25(3, 5) = "10780"
            HGE25(3, 6) = "10560"
            HGE25(3, 7) = "10380"
            HGE25(3, 8) = "10180"
            HGE25(3, 9) = "9980"
            HGE25(3, 10) = "9710"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11480"
            HGE25(2, 5) = "11240"
            HGE25(2, 6) = "11030"
            HGE25(2, 7) = "10760"
            HGE25(2, 8) = "10550"
            HGE25(2, 9) = "10320"
            HGE25(2, 10) = "10120"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11420"
            HGE25(1, 7) = "11220"
            HGE25(1, 8) = "10960"
            HGE25(1, 9) = "10750"
            HGE25(1, 10) = "10520"
        End If

        ' A factored wind of exactly 5 kt falls in the band above, with OSWSOffset 5. Because the
        ' tables join, that gives the same weight this band would give at offset 0.
        If OSFactoredWindSpeed > 5 And OSFactoredWindSpeed <= 10 Then

            ' Example: 8 kt factored gives OSWSOffset 3, three fifths of the way from the 5 kt
            ' table to the 10 kt table.
            OSWSOffset = OSFactoredWindSpeed - 5
            'Speed 0 deg
            HGE15(4, 1) = "11250"
            HGE15(4, 2) = "11000"
            HGE15(4, 3) = "10840"
            HGE15(4, 4) = "10640"
            HGE15(4, 5) = "10450"
            HGE15(4, 6) = "10280"
            HGE15(4, 7) = "10060"
            HGE15(4, 8) = "9860"
            HGE15(4, 9) = "9630"
            HGE15(4, 10) = "9450"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11460"
            HGE15(3, 3) = "11340"
            HGE15(3, 4) = "11060"
            HGE15(3, 5) = "10780"
            HGE15(3, 6) = "10560"
            HGE15(3, 7) = "10380"
            HGE15(3, 8) = "10180"
            HGE15(3, 9) = "9980"
            HGE15(3, 10) = "9710"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11480"
            HGE15(2, 5) = "11240"
            HGE15(2, 6) = "11030"
            HGE15(2, 7) = "10760"
            HGE15(2, 8) = "10550"
            HGE15(2, 9) = "10320"
            HGE15(2, 10) = "10120"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11420"
            HGE15(1, 7) = "11220"
            HGE15(1, 8) = "10960"
            HGE15(1, 9) = "10750"
            HGE15(1, 10) = "10520"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11500"
            HGE25(4, 2) = "11300"
            HGE25(4, 3) = "11100"
            HGE25(4, 4) = "10880"
            HGE25(4, 5) = "10700"
            HGE25(4, 6) = "10550"
            HGE25(4, 7) = "10280"
            HGE25(4, 8) = "10100"
            HGE25(4, 9) = "9980"
            HGE25(4, 10) = "9620"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11500"
            HGE25(3, 4) = "11300"
            HGE25(3, 5) = "11070"
            HGE25(3, 6) = "10830"
            HGE25(3, 7) = "10670"
            HGE25(3, 8) = "10490"
            HGE25(3, 9) = "10250"
            HGE25(3, 10) = "10050"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11470"
            HGE25(2, 6) = "11270"
            HGE25(2, 7) = "11030"
            HGE25(2, 8) = "10840"
            HGE25(2, 9) = "10650"
            HGE25(2, 10) = "10390"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11430"
            HGE25(1, 8) = "11220"
            HGE25(1, 9) = "11010"
            HGE25(1, 10) = "10800"
        End If


        '__________________________
        If OSFactoredWindSpeed > 10 And OSFactoredWindSpeed <= 15 Then

            ' Example: 13 kt factored, from an actual 26 or 27 kt, gives OSWSOffset 3.
            OSWSOffset = OSFactoredWindSpeed - 10
            'Speed 0 deg
            HGE15(4, 1) = "11500"
            HGE15(4, 2) = "11300"
            HGE15(4, 3) = "11100"
            HGE15(4, 4) = "10880"
            HGE15(4, 5) = "10700"
            HGE15(4, 6) = "10550"
            HGE15(4, 7) = "10280"
            HGE15(4, 8) = "10100"
            HGE15(4, 9) = "9980"
            HGE15(4, 10) = "9620"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11700"
            HGE15(3, 3) = "11500"
            HGE15(3, 4) = "11300"
            HGE15(3, 5) = "11070"
            HGE15(3, 6) = "10830"
            HGE15(3, 7) = "10670"
            HGE15(3, 8) = "10490"
            HGE15(3, 9) = "10250"
            HGE15(3, 10) = "10050"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11700"
            HGE15(2, 5) = "11470"
            HGE15(2, 6) = "11270"
            HGE15(2, 7) = "11030"
            HGE15(2, 8) = "10840"
            HGE15(2, 9) = "10650"
            HGE15(2, 10) = "10390"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11700"
            HGE15(1, 7) = "11430"
            HGE15(1, 8) = "11220"
            HGE15(1, 9) = "11010"
            HGE15(1, 10) = "10800"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11700"
            HGE25(4, 2) = "11700"
            HGE25(4, 3) = "11550"
            HGE25(4, 4) = "11200"
            HGE25(4, 5) = "11070"
            HGE25(4, 6) = "10900"
            HGE25(4, 7) = "10720"
            HGE25(4, 8) = "10440"
            HGE25(4, 9) = "10270"
            HGE25(4, 10) = "9900"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11700"
            HGE25(3, 4) = "11700"
            HGE25(3, 5) = "11420"
            HGE25(3, 6) = "11190"
            HGE25(3, 7) = "11010"
            HGE25(3, 8) = "10850"
            HGE25(3, 9) = "10660"
            HGE25(3, 10) = "10420"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11700"
            HGE25(2, 6) = "11700"
            HGE25(2, 7) = "11420"
            HGE25(2, 8) = "11150"
            HGE25(2, 9) = "10930"
            HGE25(2, 10) = "10780"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11700"
            HGE25(1, 8) = "11700"
            HGE25(1, 9) = "11420"
            HGE25(1, 10) = "11160"
        End If

        '__________________________________
        If OSFactoredWindSpeed > 15 And OSFactoredWindSpeed <= 20 Then

            ' This band covers factored winds of 16 to 20 kt, which come from actual winds of 32
            ' to 41 kt.
            OSWSOffset = OSFactoredWindSpeed - 15
            'Speed 0 deg
            HGE15(4, 1) = "11700"
            HGE15(4, 2) = "11700"
            HGE15(4, 3) = "11550"
            HGE15(4, 4) = "11200"
            HGE15(4, 5) = "11070"
            HGE15(4, 6) = "10900"
            HGE15(4, 7) = "10720"
            HGE15(4, 8) = "10440"
            HGE15(4, 9) = "10270"
            HGE15(4, 10) = "9900"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11700"
            HGE15(3, 3) = "11700"
            HGE15(3, 4) = "11700"
            HGE15(3, 5) = "11420"
            HGE15(3, 6) = "11190"
            HGE15(3, 7) = "11010"
            HGE15(3, 8) = "10850"
            HGE15(3, 9) = "10660"
            HGE15(3, 10) = "10420"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11700"
            HGE15(2, 5) = "11700"
            HGE15(2, 6) = "11700"
            HGE15(2, 7) = "11420"
            HGE15(2, 8) = "11150"
            HGE15(2, 9) = "10930"
            HGE15(2, 10) = "10780"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11700"
            HGE15(1, 7) = "11700"
            HGE15(1, 8) = "11700"
            HGE15(1, 9) = "11420"
            HGE15(1, 10) = "11160"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11700"
            HGE25(4, 2) = "11700"
            HGE25(4, 3) = "11700"
            HGE25(4, 4) = "11700"
            HGE25(4, 5) = "11600"
            HGE25(4, 6) = "11420"
            HGE25(4, 7) = "11230"
            HGE25(4, 8) = "11000"
            HGE25(4, 9) = "10770"
            HGE25(4, 10) = "10520"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11700"
            HGE25(3, 4) = "11700"
            HGE25(3, 5) = "11700"
            HGE25(3, 6) = "11700"
            HGE25(3, 7) = "11490"
            HGE25(3, 8) = "11350"
            HGE25(3, 9) = "11100"
            HGE25(3, 10) = "10950"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11700"
            HGE25(2, 6) = "11700"
            HGE25(2, 7) = "11700"
            HGE25(2, 8) = "11700"
            HGE25(2, 9) = "11420"
            HGE25(2, 10) = "11280"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11700"
            HGE25(1, 8) = "11700"
            HGE25(1, 9) = "11700"
            HGE25(1, 10) = "11700"
        End If

        '____________________________________________
        If OSFactoredWindSpeed > 20 And OSFactoredWindSpeed <= 25 Then

            ' This band covers factored winds of 21 to 25 kt.
            OSWSOffset = OSFactoredWindSpeed - 20
            'Speed 0 deg
            HGE15(4, 1) = "11700"
            HGE15(4, 2) = "11700"
            HGE15(4, 3) = "11700"
            HGE15(4, 4) = "11700"
            HGE15(4, 5) = "11600"
            HGE15(4, 6) = "11420"
            HGE15(4, 7) = "11230"
            HGE15(4, 8) = "11000"
            HGE15(4, 9) = "10770"
            HGE15(4, 10) = "10520"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11700"
            HGE15(3, 3) = "11700"
            HGE15(3, 4) = "11700"
            HGE15(3, 5) = "11700"
            HGE15(3, 6) = "11700"
            HGE15(3, 7) = "11490"
            HGE15(3, 8) = "11350"
            HGE15(3, 9) = "11100"
            HGE15(3, 10) = "10950"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11700"
            HGE15(2, 5) = "11700"
            HGE15(2, 6) = "11700"
            HGE15(2, 7) = "11700"
            HGE15(2, 8) = "11700"
            HGE15(2, 9) = "11420"
            HGE15(2, 10) = "11280"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11700"
            HGE15(1, 7) = "11700"
            HGE15(1, 8) = "11700"
            HGE15(1, 9) = "11700"
            HGE15(1, 10) = "11700"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11700"
            HGE25(4, 2) = "11700"
            HGE25(4, 3) = "11700"
            HGE25(4, 4) = "11700"
            HGE25(4, 5) = "11700"
            HGE25(4, 6) = "11700"
            HGE25(4, 7) = "11700"
            HGE25(4, 8) = "11600"
            HGE25(4, 9) = "11300"
            HGE25(4, 10) = "10950"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11700"
            HGE25(3, 4) = "11700"
            HGE25(3, 5) = "11700"
            HGE25(3, 6) = "11700"
            HGE25(3, 7) = "11700"
            HGE25(3, 8) = "11700"
            HGE25(3, 9) = "11700"
            HGE25(3, 10) = "11490"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11700"
            HGE25(2, 6) = "11700"
            HGE25(2, 7) = "11700"
            HGE25(2, 8) = "11700"
            HGE25(2, 9) = "11700"
            HGE25(2, 10) = "11700"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11700"
            HGE25(1, 8) = "11700"
            HGE25(1, 9) = "11700"
            HGE25(1, 10) = "11700"
        End If

        If OSFactoredWindSpeed > 25 And OSFactoredWindSpeed <= 30 Then

            ' At 30 kt, the highest value left after the clamp, OSWSOffset is 5, so HGE25 alone
            ' sets the weight.
            OSWSOffset = OSFactoredWindSpeed - 25
            'Speed 0 deg
            HGE15(4, 1) = "11700"
            HGE15(4, 2) = "11700"
            HGE15(4, 3) = "11700"
            HGE15(4, 4) = "11700"
            HGE15(4, 5) = "11700"
            HGE15(4, 6) = "11700"
            HGE15(4, 7) = "11700"
            HGE15(4, 8) = "11600"
            HGE15(4, 9) = "11300"
            HGE15(4, 10) = "10950"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11700"
            HGE15(3, 3) = "11700"
            HGE15(3, 4) = "11700"
            HGE15(3, 5) = "11700"
            HGE15(3, 6) = "11700"
            HGE15(3, 7) = "11700"
            HGE15(3, 8) = "11700"
            HGE15(3, 9) = "11700"
            HGE15(3, 10) = "11490"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11700"
            HGE15(2, 5) = "11700"
            HGE15(2, 6) = "11700"
            HGE15(2, 7) = "11700"
            HGE15(2, 8) = "11700"
            HGE15(2, 9) = "11700"
            HGE15(2, 10) = "11700"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11700"
            HGE15(1, 7) = "11700"
            HGE15(1, 8) = "11700"
            HGE15(1, 9) = "11700"
            HGE15(1, 10) = "11700"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11700"
            HGE25(4, 2) = "11700"
            HGE25(4, 3) = "11700"
            HGE25(4, 4) = "11700"
            HGE25(4, 5) = "11700"
            HGE25(4, 6) = "11700"
            HGE25(4, 7) = "11700"
            HGE25(4, 8) = "11700"
            HGE25(4, 9) = "11700"
            HGE25(4, 10) = "11680"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11700"
            HGE25(3, 4) = "11700"
            HGE25(3, 5) = "11700"
            HGE25(3, 6) = "11700"
            HGE25(3, 7) = "11700"
            HGE25(3, 8) = "11700"
            HGE25(3, 9) = "11700"
            HGE25(3, 10) = "11700"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11700"
            HGE25(2, 6) = "11700"
            HGE25(2, 7) = "11700"
            HGE25(2, 8) = "11700"
            HGE25(2, 9) = "11700"
            HGE25(2, 10) = "11700"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11700"
            HGE25(1, 8) = "11700"
            HGE25(1, 9) = "11700"
            HGE25(1, 10) = "11700"
        End If

        If OSFactoredWindSpeed > 30 And OSFactoredWindSpeed <= 35 Then

            OSWSOffset = OSFactoredWindSpeed - 30
            'Speed 0 deg
            HGE15(4, 1) = "11700"
            HGE15(4, 2) = "11700"
            HGE15(4, 3) = "11700"
            HGE15(4, 4) = "11700"
            HGE15(4, 5) = "11700"
            HGE15(4, 6) = "11700"
            HGE15(4, 7) = "11700"
            HGE15(4, 8) = "11700"
            HGE15(4, 9) = "11700"
            HGE15(4, 10) = "11680"
            'Speed 5 deg
            HGE15(3, 1) = "11700"
            HGE15(3, 2) = "11700"
            HGE15(3, 3) = "11700"
            HGE15(3, 4) = "11700"
            HGE15(3, 5) = "11700"
            HGE15(3, 6) = "11700"
            HGE15(3, 7) = "11700"
            HGE15(3, 8) = "11700"
            HGE15(3, 9) = "11700"
            HGE15(3, 10) = "11700"
            'Speed 7 deg
            HGE15(2, 1) = "11700"
            HGE15(2, 2) = "11700"
            HGE15(2, 3) = "11700"
            HGE15(2, 4) = "11700"
            HGE15(2, 5) = "11700"
            HGE15(2, 6) = "11700"
            HGE15(2, 7) = "11700"
            HGE15(2, 8) = "11700"
            HGE15(2, 9) = "11700"
            HGE15(2, 10) = "11700"
            'Speed 9 deg
            HGE15(1, 1) = "11700"
            HGE15(1, 2) = "11700"
            HGE15(1, 3) = "11700"
            HGE15(1, 4) = "11700"
            HGE15(1, 5) = "11700"
            HGE15(1, 6) = "11700"
            HGE15(1, 7) = "11700"
            HGE15(1, 8) = "11700"
            HGE15(1, 9) = "11700"
            HGE15(1, 10) = "11700"
            'Speed 2, 75% power
            'Speed 0 deg
            HGE25(4, 1) = "11700"
            HGE25(4, 2) = "11700"
            HGE25(4, 3) = "11700"
            HGE25(4, 4) = "11700"
            HGE25(4, 5) = "11700"
            HGE25(4, 6) = "11700"
            HGE25(4, 7) = "11700"
            HGE25(4, 8) = "11700"
            HGE25(4, 9) = "11700"
            HGE25(4, 10) = "11680"
            'Speed 5 deg
            HGE25(3, 1) = "11700"
            HGE25(3, 2) = "11700"
            HGE25(3, 3) = "11700"
            HGE25(3, 4) = "11700"
            HGE25(3, 5) = "11700"
            HGE25(3, 6) = "11700"
            HGE25(3, 7) = "11700"
            HGE25(3, 8) = "11700"
            HGE25(3, 9) = "11700"
            HGE25(3, 10) = "11700"
            'Speed 7 deg
            HGE25(2, 1) = "11700"
            HGE25(2, 2) = "11700"
            HGE25(2, 3) = "11700"
            HGE25(2, 4) = "11700"
            HGE25(2, 5) = "11700"
            HGE25(2, 6) = "11700"
            HGE25(2, 7) = "11700"
            HGE25(2, 8) = "11700"
            HGE25(2, 9) = "11700"
            HGE25(2, 10) = "11700"
            'Speed 9 deg
            HGE25(1, 1) = "11700"
            HGE25(1, 2) = "11700"
            HGE25(1, 3) = "11700"
            HGE25(1, 4) = "11700"
            HGE25(1, 5) = "11700"
            HGE25(1, 6) = "11700"
            HGE25(1, 7) = "11700"
            HGE25(1, 8) = "11700"
            HGE25(1, 9) = "11700"
            HGE25(1, 10) = "11700"
        End If


        'do 2d interpolation
        HGELimit = PAlt / 1000 + 2
        ' The clamp below changes this copy only; OSTemp and the temperature label keep the
        ' entered value.
        HOGETemp = OSTemp
        'Find limit above performance calc alt and interpolate temp
        For HOGEHInt = 1 To 3
            If HGELimit <= HOGEHInt Then Exit For
        Next HOGEHInt

        'Find limit below performance calc alt
        HOGEH2 = HOGEHInt - 1
        If HOGEH2 < 1 Then HOGEH2 = 1

        'interpolating disc loading temperatures relative to speed axis
        'This Restricts temperatures to the ones in this test range
        'because the AFM offshore performance chart only applies within this OAT
        'range.
        If HOGETemp <= -10 Then HOGETemp = -9
        If HOGETemp >= 35 Then HOGETemp = 35
        ' Picks the first column whose temperature, 5 × column - 15, is at or above HOGETemp.
        ' Example: 12 C gives 12 / 5 + 3 = 5.4, so the loop stops at column 6 (15 C).
        For HOGETInt = 1 To 10
            If (HOGETemp / 5) + 3 <= HOGETInt Then Exit For
        Next HOGETInt

        ' HOGET2 is the colder column and HOGET4 is the number of degrees below the warmer column.
        ' For 12 C these are column 5 (10 C), column 6, and 15 - 12 = 3.
        HOGET2 = HOGETInt - 1
        HOGET3 = HOGETInt
        HOGET4 = (HOGETInt * 5 - 15) - HOGETemp
        '15->degree wind speed
        '25->degree wind speed
        'Temp values range from -9 to 35
        HOGE151 = HGE15(HOGEHInt, HOGET2)
        HOGE151T = HGE15(HOGEHInt, HOGET3)
        HOGE152 = HGE15(HOGEH2, HOGET2)
        HOGE152T = HGE15(HOGEH2, HOGET3)
        ' Interpolates temperature along each row: the warmer value plus HOGET4 / 5 of the gap to
        ' the colder value. At zero wind, row 3 columns 5 and 6 (10660 and 10440) give 10440 + 220
        ' × 0.6 = 10572, and row 2 (11100 and 10850) gives 11000.
        HOGE15T1 = ((HOGE151 - HOGE151T) / 5) * HOGET4 + HOGE151T
        HOGE15T2 = ((HOGE152 - HOGE152T) / 5) * HOGET4 + HOGE152T
        ' Interpolates altitude: the upper row's value plus (HOGEHInt - HGELimit) of the gap to
        ' the lower row, since the /1000 and ×1000 cancel. Continuing the example, 10572 + 428 ×
        ' 0.71 = 10875.88, and Int gives 10875 lb.
        HOGE15 = Int((((HOGE15T2 - HOGE15T1) / 1000) * ((HOGEHInt - HGELimit) * 1000)) + HOGE15T1)
        ' The same four-corner, two-step interpolation, applied to HGE25 for the upper edge of the
        ' wind band.
        HOGE251 = HGE25(HOGEHInt, HOGET2)
        HOGE251T = HGE25(HOGEHInt, HOGET3)
        HOGE252 = HGE25(HOGEH2, HOGET2)
        HOGE252T = HGE25(HOGEH2, HOGET3)
        HOGE25T1 = ((HOGE251 - HOGE251T) / 5) * HOGET4 + HOGE251T
        HOGE25T2 = ((HOGE252 - HOGE252T) / 5) * HOGET4 + HOGE252T
        HOGE25 = Int((((HOGE25T2 - HOGE25T1) / 1000) * ((HOGEHInt - HGELimit) * 1000)) + HOGE25T1)

        ' Interpolates across the 5 kt wind band: offset 0 gives HOGE15 and offset 5 gives HOGE25.
        ' Example: HOGE15 10875, HOGE25 11000 and offset 2 give 10875 + 25 × 2 = 10925.
        HOGE5Hoffset = Int(((HOGE25 - HOGE15) / 5) * OSWSOffset + HOGE15)

        ' The same 11700 lb ceiling that caps the first weight figure.
        If HOGE5Hoffset > 11700 Then HOGE5Hoffset = 11700

        'Check whether APS setting is feasible; i.e. will it result in more than 8,126lbs,
        'the minimum aircraft weight possible?
        If HOGE5Hoffset < 8126 And ErrDisp <> 1 Then
            inputMsg = "The Pressure Altitude and temperature results in a maximum 'Hover Out Of Ground Effect with 5% Thrust Margin' weight that is below the minimum APS weight of 8126lbs. Flight is not possible."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "APS weight too low!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                GoTo ShowResults
            End If

        End If
        'Check whether APS setting is feasible; i.e. will it result in more than the
        'aircraft's Zero Fuel Weight, the minimum weight possible?
        If HOGE5Hoffset < ACZFW And ErrDisp <> 1 Then
            inputMsg = "The Pressure Altitude and temperature results in a maximum 'Hover Out Of Ground Effect with 5% Thrust Margin' weight that is less than the aircraft zero fuel weight of " & ACZFW & "lbs. Flight is not possible."
            styleMsg = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            titleMsg = "APS weight too low!"
            response = MsgBox(inputMsg, styleMsg, titleMsg)

            If response = MsgBoxResult.Ok Then
                ErrDisp = 1
                GoTo ShowResults
            End If

        End If

        ' The same 300 lb low-wind deduction as the first figure. Clamping to 0 to 30 kt above
        ' does not change which winds fall under 5 kt.
        If OSFactoredWindSpeed < 5 Then
            HOGE5Hoffset = HOGE5Hoffset - 300
            LowWind = 1
        End If

        ' Engine-option deductions: 75 lb for EngineSpec 1, 150 lb for EngineSpec 0, and none for
        ' EngineSpec 2. Example: 10925 at 2 kt factored wind with EngineSpec 0 gives 10925 - 300 -
        ' 150 = 10475.
        If EngineSpec = 1 Then
            HOGE5Hoffset = HOGE5Hoffset - 75
        End If

        If EngineSpec = 0 Then
            HOGE5Hoffset = HOGE5Hoffset - 150
        End If

        'Pass the Hover Out Of Ground Effect with 5% Thrust Margin
        'APS weight and the disloading result out to the
        'S76C performance results form

        frmS76CPerfResults.lblHOGE5FinalWeight.Text = HOGE5Hoffset
        frmS76CPerfResults.lblHOGE5ACZFW.Text = ACZFW
        DispLoad = HOGE5Hoffset - ACZFW
        frmS76CPerfResults.lblHOGE5DISPLOAD.Text = DispLoad

' Reached either by falling through or by the GoTo from a failed feasibility check.
ShowResults:

        ' After any failed check this form stays up, with the offending wind or QFE box cleared,
        ' so the pilot can correct it and press Next again.
        If (ErrDisp <> 1) Then
            Me.Hide()
            frmS76CPerfResults.Show()
        End If

    End Sub

    ''' <summary>
    ''' Returns to frmCGorPerfSelect. This form is only hidden, not closed, so the entered values
    ''' remain in its boxes.
    ''' </summary>
    Private Sub cmdAC_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        Me.Hide()
        frmCGorPerfSelect.Show()
    End Sub

    ''' <summary>
    ''' Clears the wind box and routes keypad digits to it; the wind box's GotFocus routes them there
    ''' as well.
    ''' </summary>
    Private Sub clrWindSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrWindSpeed.Click

        txtOSWindSpeed.Text = ""
        txtOSWindSpeed.BackColor = Color.LightGreen
        ' Only one box is green at a time, and it is the box the keypad will fill.
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.White
        TEXTFOCUS = "WINDSPEED"

    End Sub

    ''' <summary>
    ''' Clears the QFE box, highlights it alone, and points keypad digits at it.
    ''' </summary>
    Private Sub clrQFE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrQFE.Click

        txtOSQFE.Text = ""
        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.LightGreen
        TEXTFOCUS = "QFE"

    End Sub

    ''' <summary>
    ''' Focus on the wind box highlights it alone and records it in TEXTFOCUS, which the digit
    ''' handlers read.
    ''' </summary>
    Private Sub txtOSWindSpeed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSWindSpeed.GotFocus

        txtOSWindSpeed.BackColor = Color.LightGreen
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.White
        TEXTFOCUS = "WINDSPEED"

    End Sub

    ''' <summary>
    ''' Highlights the temperature box alone and records "TEMP" in TEXTFOCUS.
    ''' </summary>
    Private Sub txtOSTemp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSTemp.GotFocus

        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.LightGreen
        txtOSQFE.BackColor = Color.White
        TEXTFOCUS = "TEMP"

    End Sub

    ''' <summary>
    ''' Highlights the QFE box alone and records "QFE" in TEXTFOCUS.
    ''' </summary>
    Private Sub txtOSQFE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOSQFE.GotFocus

        txtOSWindSpeed.BackColor = Color.White
        txtOSTemp.BackColor = Color.White
        txtOSQFE.BackColor = Color.LightGreen
        TEXTFOCUS = "QFE"

    End Sub

    ''' <summary>
    ''' Every digit button follows this pattern. When TEXTFOCUS is "WINDSPEED" the digit is appended
    ''' to the wind box, up to two characters; for any other value it is appended to the QFE box, up
    ''' to four characters. A full box ignores further presses, and the digit never spills into the
    ''' other box.
    ''' </summary>
    Private Sub cmd0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "0"
        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "0"

        End If
    End Sub

    Private Sub cmd1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "1"

        Else
            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "1"

        End If
    End Sub

    Private Sub cmd2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "2"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "2"

        End If
    End Sub

    Private Sub cmd3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "3"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "3"

        End If
    End Sub

    Private Sub cmd4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "4"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "4"

        End If
    End Sub

    Private Sub cmd5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "5"

        Else
            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "5"

        End If
    End Sub

    Private Sub cmd6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "6"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "6"

        End If
    End Sub

    Private Sub cmd7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "7"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "7"

        End If
    End Sub

    ''' <summary>
    ''' Works the same as the other digit buttons; its Handles clause wires it to cmd8 even though
    ''' its name has no _1 suffix.
    ''' </summary>
    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "8"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "8"

        End If
    End Sub

    Private Sub cmd9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If TEXTFOCUS = "WINDSPEED" Then
            If Len(txtOSWindSpeed.Text) < 2 Then txtOSWindSpeed.Text = txtOSWindSpeed.Text & "9"

        Else

            If Len(txtOSQFE.Text) < 4 Then txtOSQFE.Text = txtOSQFE.Text & "9"

        End If
    End Sub

End Class
