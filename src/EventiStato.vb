' Moves one row of c.fsm between the 32 EventiStatoItem members of this class and a clsRTUcfgGP,
' in both directions. setStato reads each item's getAzione into row i, and getStato pushes row i
' back through each item's setAzione. Item N always pairs with column N-1, so the two methods are
' exact mirrors, and row i is the only state they share.
Imports System.Resources
Public Class EventiStato

    ''' <summary>
    ''' Despite its name, this reads from the items and writes into the configuration. It fills
    ''' columns 0 through 31 of row i and leaves other rows and any higher columns untouched. c is
    ''' not reassigned, so ByRef does not change the caller's reference; only the array elements
    ''' change. i must be a valid first index of fsm, and fsm must have at least 32 columns, or an
    ''' IndexOutOfRangeException is thrown.
    ''' </summary>
    Public Sub setStato(ByRef c As clsRTUcfgGP, ByVal i As Integer)


        ' The column is the item number minus one. For example, EventiStatoItem5 goes to c.fsm(i,
        ' 4) and EventiStatoItem32 to c.fsm(i, 31).
        c.fsm(i, 0) = EventiStatoItem1.getAzione
        c.fsm(i, 1) = EventiStatoItem2.getAzione
        c.fsm(i, 2) = EventiStatoItem3.getAzione
        c.fsm(i, 3) = EventiStatoItem4.getAzione
        c.fsm(i, 4) = EventiStatoItem5.getAzione
        c.fsm(i, 5) = EventiStatoItem6.getAzione
        c.fsm(i, 6) = EventiStatoItem7.getAzione
        c.fsm(i, 7) = EventiStatoItem8.getAzione
        c.fsm(i, 8) = EventiStatoItem9.getAzione
        c.fsm(i, 9) = EventiStatoItem10.getAzione
        c.fsm(i, 10) = EventiStatoItem11.getAzione
        c.fsm(i, 11) = EventiStatoItem12.getAzione
        c.fsm(i, 12) = EventiStatoItem13.getAzione
        c.fsm(i, 13) = EventiStatoItem14.getAzione
        c.fsm(i, 14) = EventiStatoItem15.getAzione
        c.fsm(i, 15) = EventiStatoItem16.getAzione
        c.fsm(i, 16) = EventiStatoItem17.getAzione
        c.fsm(i, 17) = EventiStatoItem18.getAzione
        c.fsm(i, 18) = EventiStatoItem19.getAzione
        c.fsm(i, 19) = EventiStatoItem20.getAzione
        c.fsm(i, 20) = EventiStatoItem21.getAzione
        c.fsm(i, 21) = EventiStatoItem22.getAzione
        c.fsm(i, 22) = EventiStatoItem23.getAzione
        c.fsm(i, 23) = EventiStatoItem24.getAzione
        c.fsm(i, 24) = EventiStatoItem25.getAzione
        c.fsm(i, 25) = EventiStatoItem26.getAzione
        c.fsm(i, 26) = EventiStatoItem27.getAzione
        c.fsm(i, 27) = EventiStatoItem28.getAzione
        c.fsm(i, 28) = EventiStatoItem29.getAzione
        c.fsm(i, 29) = EventiStatoItem30.getAzione
        c.fsm(i, 30) = EventiStatoItem31.getAzione
        c.fsm(i, 31) = EventiStatoItem32.getAzione

    End Sub
    ''' <summary>
    ''' Despite its name, this reads from the configuration and loads the items. It is the inverse
    ''' of setStato, with the same index mapping and the same bounds on i and on the column count of
    ''' fsm.
    ''' </summary>
    Public Sub getStato(ByRef c As clsRTUcfgGP, ByVal i As Integer)

        EventiStatoItem1.setAzione(c.fsm(i, 0))
        EventiStatoItem2.setAzione(c.fsm(i, 1))
        EventiStatoItem3.setAzione(c.fsm(i, 2))
        EventiStatoItem4.setAzione(c.fsm(i, 3))
        EventiStatoItem5.setAzione(c.fsm(i, 4))
        EventiStatoItem6.setAzione(c.fsm(i, 5))
        EventiStatoItem7.setAzione(c.fsm(i, 6))
        EventiStatoItem8.setAzione(c.fsm(i, 7))
        EventiStatoItem9.setAzione(c.fsm(i, 8))
        EventiStatoItem10.setAzione(c.fsm(i, 9))
        EventiStatoItem11.setAzione(c.fsm(i, 10))
        EventiStatoItem12.setAzione(c.fsm(i, 11))
        EventiStatoItem13.setAzione(c.fsm(i, 12))
        EventiStatoItem14.setAzione(c.fsm(i, 13))
        EventiStatoItem15.setAzione(c.fsm(i, 14))
        EventiStatoItem16.setAzione(c.fsm(i, 15))
        EventiStatoItem17.setAzione(c.fsm(i, 16))
        EventiStatoItem18.setAzione(c.fsm(i, 17))
        EventiStatoItem19.setAzione(c.fsm(i, 18))
        EventiStatoItem20.setAzione(c.fsm(i, 19))
        EventiStatoItem21.setAzione(c.fsm(i, 20))
        EventiStatoItem22.setAzione(c.fsm(i, 21))
        EventiStatoItem23.setAzione(c.fsm(i, 22))
        EventiStatoItem24.setAzione(c.fsm(i, 23))
        EventiStatoItem25.setAzione(c.fsm(i, 24))
        EventiStatoItem26.setAzione(c.fsm(i, 25))
        EventiStatoItem27.setAzione(c.fsm(i, 26))
        EventiStatoItem28.setAzione(c.fsm(i, 27))
        EventiStatoItem29.setAzione(c.fsm(i, 28))
        EventiStatoItem30.setAzione(c.fsm(i, 29))
        EventiStatoItem31.setAzione(c.fsm(i, 30))
        EventiStatoItem32.setAzione(c.fsm(i, 31))

    End Sub

    Private Sub Label205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label205.Click

    End Sub
End Class
