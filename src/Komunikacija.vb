''' <summary>
''' The program's connection to the L-PFR: its address, as the Settings dialog stored it in the M-DB
''' (MidlSettings.ESDC).
''' </summary>
Public Class Komunikacija

    Public Address As String = ""

    ''' <summary>
    ''' Reads the stored address again. Main calls it at the start and after new settings are stored.
    ''' </summary>
    Public Sub LoadAddress()
        Dim Db As New SQLControl
        Db.ExecQuery("SELECT ESDC FROM MidlSettings")
        If Db.RecordCount > 0 AndAlso Not IsDBNull(Db.DBDT(0)("ESDC")) Then Address = Db.DBDT(0)("ESDC")
    End Sub

End Class
