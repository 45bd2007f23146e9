Imports System.Threading
Imports System.IO
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' --------------------------------  FORM EVENTS ---------------------------------------------

    'HANDLES LOADING COMBOBOX UNDO LIST ITEMS
    Private Sub ComboboxUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuUndo.Click
        ' When the list is empty, Clear is skipped, so the menu keeps any items from an earlier
        ' click.
        If My.Settings.UNDOLIST <> String.Empty Then
            ContextMenuStripUNDO.Items.Clear()
            ' UNDOLIST holds entries separated by "?". Each entry is "operation>new path>old
            ' path".
            Dim ARRAYOFLIST As Object = Split(My.Settings.UNDOLIST, "?")
            For Each Item As Object In ARRAYOFLIST
                ' Entries of four characters or fewer are skipped, including the empty piece after
                ' a trailing "?".
                If Len(Item.ToString) > 4 Then
                    Dim LISTITEM() As String = Split(Item, ">")
                    ' Each entry must have at least three ">" fields, or this indexing throws.
                    Dim OLDFILE As String = LISTITEM(2)
                    Dim NEWFILE As String = LISTITEM(1)
                    Dim OPERATION As String = LISTITEM(0)
                    Select Case OPERATION
                        Case "R"
                            ' The item Name carries the entry's index in the split list as
                            ' "UNDOITEM-n", which the ItemClicked handler parses back. IndexOf
                            ' returns the first match, so duplicate entries all point to the first
                            ' copy.
                            ContextMenuStripUNDO.Items.Add("Renamed: " & My.Computer.FileSystem.GetName(OLDFILE) & " to " & My.Computer.FileSystem.GetName(NEWFILE)).Name = "UNDOITEM-" & ARRAYOFLIST.indexof(ARRAYOFLIST, Item).ToString
                        Case "C"
                            ContextMenuStripUNDO.Items.Add("Copied: " & My.Computer.FileSystem.GetName(OLDFILE) & " to " & My.Computer.FileSystem.GetName(NEWFILE)).Name = "UNDOITEM-" & ARRAYOFLIST.indexof(ARRAYOFLIST, Item).ToString
                        Case "M"
                            ContextMenuStripUNDO.Items.Add("Moved: " & My.Computer.FileSystem.GetName(OLDFILE) & " to " & My.Computer.FileSystem.GetName(NEWFILE)).Name = "UNDOITEM-" & ARRAYOFLIST.indexof(ARRAYOFLIST, Item).ToString
                    End Select
                    ContextMenuStripUNDO.Show()
                    ContextMenuStripUNDO.SetBounds(MousePosition.X, MousePosition.Y, ContextMenuStripUNDO.Width, ContextMenuStripUNDO.Height)
                End If
            Next
        End If
    End Sub


    'SAVES SETTINGS ON CLOSING THE PROGRAM
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.savesettingstofileonshutdown = True Then 'if the settings bool is true then save the settings file on shutdown
            saveallrenamesettings(My.Settings.settingsfiletoloadatstartup)
        End If
    End Sub


    'handles the stopping of the service monitor by clicking the stop button
    Private Sub Button_form1stopservicemonitor_Click(sender As System.Object, e As System.EventArgs) Handles Button_form1stopservicemonitor.Click
        ' The button stays hidden whether or not the stop succeeds.
        Button_form1stopservicemonitor.Visible = False
        If Form2.ServiceController1.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
            Try
                Form2.ServiceController1.Stop()
                ' Waits at most 30 seconds for the service to report Stopped; a timeout is reported below.
                Form2.ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
            Catch ex As Exception
                MsgBox("Could not stop the Personal Renamer Monitor service. Probably Because its already stopped.")
            End Try
        Else
            If Form2.ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                MsgBox("Personal Renamer Monitor Service is not running.")
            End If
        End If
    End Sub


    'handles making the form visible
    Private Sub Form1_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        checkservicestatus()
    End Sub

    ' CONTEXTMENU STRIP UNDO CLICKED
    Private Sub ContextMenuStripUNDO_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStripUNDO.ItemClicked
        ' The text after the single "-" in "UNDOITEM-n" is the index of the entry to reverse in
        ' the "?"-separated list. The menu is closed first, so the next undo is chosen from a menu
        ' built afresh.
        ContextMenuStripUNDO.Close()
        UNDOARENAME(CInt(Split(e.ClickedItem.Name, "-")(1)))
    End Sub

End Class
