' Holds the program's shared weight-and-balance state as public module-level fields: aircraft
' identity, units, seat-row arms and weights, passenger counts, fuel, baggage, cargo and moments.
' Members of a Visual Basic module are shared and reachable without qualification, so any code in
' the project can read or overwrite them, and their contents depend on the order in which that
' code assigns them. None has an initialiser, so numbers start at zero and strings at Nothing.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.IO.Path

Module Module1
    Public UNITOFWEIGHT As String
    Public ACREG As String
    Public ACTYPE As String
    Public APSWEIGHT As Single
    Public APSARM As Single
    Public PILOTWEIGHT As Integer
    Public PAXWEIGHT As Integer
    Public PAXNUMBER As Integer
    Public PAXNOFR As Integer
    Public PAXNOMR As Integer
    Public PAXNORR As Integer
    Public FREIGHTWEIGHT As Integer
    Public BAGSWEIGHT As Integer
    Public MINWEIGHT As Integer
    Public MAXWEIGHT As Integer
    Public PILOTARM As Single
    Public FRONTROWARM As Single
    Public MIDDLEROWARM As Single
    Public REARROWARM As Single
    Public FUELWEIGHT As Single
    Public FUELARM As Single
    Public BAGGAGEBAYARM As Single
    Public TEXTFOCUS As String

    Public CARGO As Integer
    Public REDUCEDCARGO As Integer
    Public CARGOINCABIN As Integer

    Public TOTALWEIGHT As Integer


    Public PAXWEIGHTFR As Integer
    Public PAXWEIGHTMR As Integer
    Public PAXWEIGHTRR As Integer

    Public PAXNOTOTAL As Integer
    Public PAXWEIGHTTOTAL As Integer

    Public APSMOMENT As Single
    Public PILOTMOMENT As Single
    Public FRONTROWMOMENT As Single
    Public MIDDLEROWMOMENT As Single
    Public REARROWMOMENT As Single
    Public BAGGAGEBAYMOMENT As Single
    Public FUELMOMENT As Single

    Public FRONTROWWEIGHT As Integer
    Public MIDDLEROWWEIGHT As Integer
    Public REARROWWEIGHT As Integer

    Public BAGGAGEBAYWEIGHT As Integer
    'Total moment as it summarises all moments
    Public TOTALMOMENT As Integer
    Public BALLAST As Integer

    'Aircraft selected
    Public ACSELECTED As Integer

    Public ARMUNITS As String

    Public ACZFW As Integer
    Public S76CESPEC As Integer



End Module
