''' <summary>
''' Holds program-wide state as mutable Friend fields that any code in the assembly can read or
''' change without qualification. These include a configuration DataSet and four DataTables, which
''' have no initializer and so stay Nothing until assigned. It also holds three-element yield, laser
''' and crystal arrays, a two-element upgrade array, paired bonus and level values, and an orange
''' default background color.
''' </summary>
Module Globals
    Friend dsConfig As System.Data.DataSet
    Friend dtMinerals As System.Data.DataTable
    Friend dtConfig As System.Data.DataTable
    Friend dtLaser As System.Data.DataTable
    Friend dtUpgrade As System.Data.DataTable
    Friend Turrets As Int16 = 1
    Friend ActualYield() As Double = {0, 0, 0}
    Friend Laser() As Int16 = {0, 0, 0}
    Friend Crystal() As Int16 = {0, 0, 0}
    Friend Upgrade() As Int16 = {0, 0}
    Friend ExhumerBonus As Int16 = 3
    Friend BargeBonus As Int16 = 3
    Friend ForemanBonus As Int16 = 2
    Friend MiningBonus As Int16 = 5
    Friend AstroBonus As Int16 = 5
    Friend ExhumerLevel As Int16 = 4
    Friend BargeLevel As Int16 = 5
    Friend ForemanLevel As Int16 = 4
    Friend MiningLevel As Int16 = 5
    Friend AstroLevel As Int16 = 5
    Friend Slot7 As Int16 = 0
    Friend Slot10 As Int16 = 0
    Friend Ship As Int16 = 0
    Friend Yield = 101.66617975
    Friend gBackColor As System.Drawing.Color = Drawing.Color.Orange
End Module
