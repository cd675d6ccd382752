''' <summary>
''' Shows help text in a single list box, one topic at a time. The load handler and each of the four
''' topic buttons clear lstbxHelp and then fill it with their own lines, so the list box is the only
''' state they share. Each topic handler writes its lines into a fixed-size local string array and
''' then adds them in index order with a hard-coded loop bound. Buttons can be pressed in any order
''' because each one replaces the list rather than adding to it. The exit button only closes the
''' form.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Clearing at load leaves the welcome line as the only entry, whatever items the list box
        ' started with.
        lstbxHelp.Items.Clear()
        lstbxHelp.Items.Add("Welcome to the help menu, please press a button to the left for help")
    End Sub

    Private Sub btnExitHelp_Click(sender As Object, e As EventArgs) Handles btnExitHelp.Click
        ' Only closes the form. The welcome text is rebuilt by the load handler each time the form
        ' loads.
        Close()
    End Sub

    Private Sub btnOptionsHelp_Click(sender As Object, e As EventArgs) Handles btnOptionsHelp.Click
        ' Twenty-two slots are declared (0 to 21), but only 0 through 20 are assigned, and the
        ' loop stops at 20, so index 21 stays Nothing and is never added. One more line fits at
        ' index 21 if the loop bound is raised to match. Beyond that, the array bound must also
        ' grow.
        Dim arrstrHelpOptions(0 To 21) As String

        ' Clearing first makes the button replace the current topic instead of appending to it, so
        ' pressing it twice still shows the text once.
        lstbxHelp.Items.Clear()
        arrstrHelpOptions(0) = "How to Add Variants to your car that work with Raven 2.0"
        ' Leading spaces act as indentation because each list box row is plain text. Empty strings
        ' such as index 5 give blank spacer rows.
        arrstrHelpOptions(1) = "  1. To add in Paint variant you can use either raven_variants, paint_variants, or color_variants."
        arrstrHelpOptions(2) = "           Do note that using raven_variants is backwards compatible with Raven"
        arrstrHelpOptions(3) = "  2. To add in Engine variants you can use engine_variants"
        arrstrHelpOptions(4) = "  3. To add in variants that do not fit in either of these two, you can use other_variants"
        arrstrHelpOptions(5) = ""
        arrstrHelpOptions(6) = "Writing the variant.ini"
        arrstrHelpOptions(7) = "  This is very simple, create a file named variant.ini and put it inside one of your variants, "
        arrstrHelpOptions(8) = "       for example 'somecar/paint_variants/black/variant.ini' "
        arrstrHelpOptions(9) = "  Inside this variant.ini you will write the following"
        arrstrHelpOptions(10) = "  variant"
        arrstrHelpOptions(11) = "  {"
        arrstrHelpOptions(12) = "      name=<insert name here>"
        arrstrHelpOptions(13) = "  }"
        arrstrHelpOptions(14) = ""
        arrstrHelpOptions(15) = "  Alternately you can write the variant file without the brackets ( { } )"
        arrstrHelpOptions(16) = ""
        arrstrHelpOptions(17) = "Adding Pictures to your options"
        arrstrHelpOptions(18) = "  To add a picture to your options create a 1.33 aspect ratio picture (640x480, 800x600, 1024x768, etc)"
        arrstrHelpOptions(19) = "  Then save this image as either preview.bmp, or preview.jpg."
        arrstrHelpOptions(20) = "   And then you'll drop this file into the variant folder you want to appear for."
        ' The loop bound must match the last assigned index. A bound above the array's upper bound
        ' throws IndexOutOfRangeException, and a bound below the last assigned index leaves the
        ' trailing lines out of the list.
        For i As Integer = 0 To 20
            lstbxHelp.Items.Add(arrstrHelpOptions(i))
        Next


    End Sub

    Private Sub btnListHelp_Click(sender As Object, e As EventArgs) Handles btnListHelp.Click
        ' Nine slots are declared, but the loop below adds only indexes 0 through 7.
        Dim arrstrHelpListing(0 To 8) As String

        ' Clears any previous topic so only this listing help is shown.
        lstbxHelp.Items.Clear()
        arrstrHelpListing(0) = "I can't find my car/track because its in a seemingly random order?"
        arrstrHelpListing(1) = "  The way Raven 2.0 lists the cars and tracks currently is actually in order by folder name."
        arrstrHelpListing(2) = ""
        arrstrHelpListing(3) = "  So the quickest way to find your car will be to type the name of it in, for instance 'Austin Mini'"
        arrstrHelpListing(4) = "  then press the arrow to get the drop down box and it will select it for you, similarly you can also"
        arrstrHelpListing(5) = "  Type in a letter and press the arrow to grab the first vehicle that starts with that letter, or name."
        arrstrHelpListing(6) = ""
        arrstrHelpListing(7) = "  And yes this does work for Tracks the same way."

        ' Adds eight rows, indexes 0 through 7, in index order, which is the order they appear on
        ' screen.
        For i As Integer = 0 To 7
            lstbxHelp.Items.Add(arrstrHelpListing(i))
        Next
    End Sub

    Private Sub btnQlogHelp_Click(sender As Object, e As EventArgs) Handles btnQlogHelp.Click
        ' All 13 slots are filled and shown. A new line needs this upper bound and the loop bound
        ' below raised together, or the assignment throws IndexOutOfRangeException.
        Dim arrstrHelpQlog(0 To 12) As String
        ' Clears any previous topic before these lines are added.
        lstbxHelp.Items.Clear()

        arrstrHelpQlog(0) = "Quick guide to Racer's Qlog (useful for beginners)"
        arrstrHelpQlog(1) = "  If you are having trouble with Racer, or a car/track in Racer a quick little tip is to look in"
        arrstrHelpQlog(2) = "  the Qlog for either a (WARN ) or (FATAL) depending on your issue. There is also (INFO )"
        arrstrHelpQlog(3) = "  but this will not display issues, just info, ie '--- application start ---'"
        arrstrHelpQlog(4) = ""
        arrstrHelpQlog(5) = "  The built in Qlog viewer will seperatly display Info, Warning, and Fatal tagged entries from"
        arrstrHelpQlog(6) = "  the Qlog. Pressing the accompaning button with display that tag."
        arrstrHelpQlog(7) = ""
        arrstrHelpQlog(8) = "  If its vehicle specific scroll until you find the 'loading car' line, any issues with the"
        arrstrHelpQlog(9) = "  car will be found after this line."
        arrstrHelpQlog(10) = ""
        arrstrHelpQlog(11) = "  If the issue you are looking for is specific to the track scroll until you find 'loading track'"
        arrstrHelpQlog(12) = "  you will any track issues after this."

        ' Adds all thirteen rows in index order. The blank entries at 4, 7 and 10 separate the
        ' paragraphs.
        For i As Integer = 0 To 12
            lstbxHelp.Items.Add(arrstrHelpQlog(i))
        Next


    End Sub

    Private Sub btnDevLog_Click(sender As Object, e As EventArgs) Handles btnDevLog.Click
        ' Nineteen slots are declared, but the loop below adds only indexes 0 through 17.
        Dim arrstrDevLog(0 To 18) As String
        ' Clears any previous topic before the log lines are added.
        lstbxHelp.Items.Clear()

        ' The list box shows one string per row without wrapping, so a long entry is split across
        ' consecutive indexes, with indented continuation lines. The rows of repeated characters
        ' serve as separators.
        arrstrDevLog(0) = "Raven 2.0 Development Log---------------------------------------------------------------------------"
        arrstrDevLog(1) = "===================================================================================================="
        arrstrDevLog(2) = ""
        arrstrDevLog(3) = "April 29th 2015 - v1.0.0.1a released to the public. Allows for more types of variants than Raven "
        arrstrDevLog(4) = "        did. car/track listings sorted by folder name. Allowed for preview pictures of variants, "
        arrstrDevLog(5) = "        cars, and tracks. Icon and preview picture created by Jordan(Sam)."
        arrstrDevLog(6) = ""
        arrstrDevLog(7) = "===================================================================================================="
        arrstrDevLog(8) = ""
        arrstrDevLog(9) = "December 24th 2016 - v1.0.1.0 released to the public. Added in support for x86 systems, originally"
        arrstrDevLog(10) = "        only supported x64 systems (whoops). Added support for enabling/disabling the ingame"
        arrstrDevLog(11) = "         menu. Also added in a small help menu, where you are currently reading this, yes you."
        arrstrDevLog(12) = "        Also support added for running variants selection through an *.exe file, can also support"
        arrstrDevLog(13) = "       *.jar, and *.bat. Any bugs experienced with any of these should be reported. And added"
        arrstrDevLog(14) = "       buttons to seperate Info, Warn, and Fatal qlog entries in the Qlog viewer."
        arrstrDevLog(15) = "       Added in the ability to name a folder 'misc_variants' as well, used for other variants"
        arrstrDevLog(16) = "       Now Raven 2 can run outside of the Racer directory."
        arrstrDevLog(17) = ""
        ' Adds eighteen rows, 0 through 17, including the empty index 17 as a trailing blank row.
        ' Index 18 is never assigned or shown.
        For i = 0 To 17
            lstbxHelp.Items.Add(arrstrDevLog(i))
        Next


    End Sub
End Class
