' On every timer tick, reads the wall clock and drives four checkboxes (LNA, ANT, PA, TX) through
' a receive/transmit switching sequence chosen by three radio buttons: permanent receive, transmit
' in even minutes, or transmit in odd minutes. The checkboxes keep their state between ticks, so
' each tick changes only the switches whose second threshold has been reached. Switches not
' touched on a tick keep the values set on earlier ticks.
Imports VB = Microsoft.VisualBasic

Public Class Form1
    Dim Datum As Date
    Dim Datum_hh As String
    Dim Datum_mm As String
    Dim Datum_hhmm As String
    Dim Datum_ss As String
    ''' <summary>
    ''' Half the current minute; a nonzero fractional part marks an odd minute. For example, minute
    ''' 13 gives 6.5 (odd) and minute 14 gives 7.0 (even).
    ''' </summary>
    Dim Datum_mmpul As Single

    Dim LNAb As Byte
    Dim ANTb As Byte
    Dim PAb As Byte
    Dim TXb As Byte

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LNAb = 255
        ANTb = 0
        PAb = 0
        TXb = 0
    End Sub

    ''' <summary>
    ''' The clock fields must be refreshed before the sequencing reads them, so this call order
    ''' matters.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call Prave_nyni()
        Call Nastavuj_sekvence()
        Call Makej()
    End Sub
    Private Sub Prave_nyni()
        Datum = VB.Now
        cas_nyni.Text = VB.Format(Datum, "HH.mm ss") & "  h.min s"
        Datum_ss = VB.Format(Datum, "ss")
        Datum_mm = VB.Format(Datum, "mm")
        Datum_mmpul = Val(Datum_mm) / 2
    End Sub

    Private Sub Nastavuj_sekvence()
        ' RX trvale
        If Radio1.Checked Then
            LNA.Checked = True 'pozor na opak - tedy prejemat
            ANT.Checked = False ' true = vysilat
            PA.Checked = False
            TX.Checked = False
            Label5.Text = "- neaktivní "
            Label6.Text = "- neaktivní "
        End If
        ' TX sude
        If Radio3.Checked Then
            ' This branch runs in odd minutes and switches over at their end, so this mode
            ' transmits in the even minute that follows.
            If Datum_mmpul - VB.Int(Datum_mmpul) <> 0 Then
                Label5.Text = "- neaktivní"
                Label6.Text = "- ON AIR"
                ' The thresholds step the switches in order near the end of the minute. At second
                ' 54 LNA turns off and ANT turns on, at 55 PA is added, and at 59 TX is added, so
                ' PA and TX come on only after the antenna path has changed.
                If Val(Datum_ss) > 53 Then
                    LNA.Checked = False
                    ANT.Checked = True
                End If

                If Val(Datum_ss) > 54 Then
                    LNA.Checked = False
                    ANT.Checked = True
                    PA.Checked = True
                End If

                If Val(Datum_ss) > 58 Then
                    LNA.Checked = False
                    ANT.Checked = True
                    PA.Checked = True
                    TX.Checked = True
                End If

            End If
            ' From second 52 of the even minute, every switch returns to receive. In this mode the
            ' full transmit state therefore lasts from second 59 of an odd minute through second
            ' 51 of the following even minute.
            If Datum_mmpul - VB.Int(Datum_mmpul) = 0 Then   'a v ostatnich pripadech vsechny spinace VRACIME ZPET na RX trvale
                If Val(Datum_ss) > 51 Then
                    LNA.Checked = True
                    ANT.Checked = False
                    PA.Checked = False
                    TX.Checked = False
                End If
            End If

        End If

        ' Same sequence as the even-minute mode with the parity tests swapped: the switching
        ' happens in even minutes and the reset happens in odd minutes.
        If Radio2.Checked Then
            ' TX liche
            If Datum_mmpul - VB.Int(Datum_mmpul) = 0 Then
                Label5.Text = "- ON AIR"
                Label6.Text = "- neaktivní"
                If Val(Datum_ss) > 53 Then
                    LNA.Checked = False
                    ANT.Checked = True
                End If

                If Val(Datum_ss) > 54 Then
                    LNA.Checked = False
                    ANT.Checked = True
                    PA.Checked = True
                End If

                If Val(Datum_ss) > 58 Then
                    LNA.Checked = False
                    ANT.Checked = True
                    PA.Checked = True
                    TX.Checked = True
                End If
            End If

            If Datum_mmpul - VB.Int(Datum_mmpul) <> 0 Then  'a v ostatnich pripadech vsechny spinace VRACIME ZPET na RX trvale
                If Val(Datum_ss) > 51 Then
                    LNA.Checked = True
                    ANT.Checked = False
                    PA.Checked = False
                    TX.Checked = False
                End If
            End If
        End If
    End Sub

    Private Sub Makej()
    End Sub


End Class
