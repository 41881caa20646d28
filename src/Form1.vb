''' <summary>
''' Lists the .NET Framework versions recorded in the local machine's registry into ListView1 when
''' Button1 is clicked. Button1_Click walks each version key under the NDP setup key and builds rows
''' from its Version, SP and Install values. Version keys without a Version value are searched one
''' level deeper.
''' </summary>
Public Class Form1


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ListView1.Items.Clear()
        ListView1.View = View.Details
        ListView1.GridLines = True
        ListView1.FullRowSelect = True

        ' Slots 0 and 1 become the first two columns; slots 2 and 3 stay Nothing. The same array
        ' is reused for every row.
        Dim Scanning(3) As String

        Dim lvi As ListViewItem


        ' Registry32 forces the 32-bit view, so on 64-bit Windows the WOW6432Node branch is read.
        Dim BaseKey As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry32)

        Dim FWKEY As Microsoft.Win32.RegistryKey = _
            BaseKey.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\")


        Dim sNDPKey As String

        Dim Build As String
        Dim ServicePack As String
        Dim Install As String

        Dim sSubKey As String

        For Each sNDPKey In FWKEY.GetSubKeyNames()
            ' Only subkeys whose names begin with "v" count as versions; all others are skipped.
            If sNDPKey.StartsWith("v") Then
                Dim NDPKey As Microsoft.Win32.RegistryKey = FWKEY.OpenSubKey(sNDPKey)
                ' Missing values default to "", so the tests below compare against empty strings.
                Build = CType(NDPKey.GetValue("Version", ""), String)
                ServicePack = NDPKey.GetValue("SP", "").ToString
                Install = NDPKey.GetValue("Install", "").ToString

                ' Show the version and SP level, if present.
                If Install = "" Then 'no install info, must be later.

                    Scanning(0) = "Microsoft NET. Framework"
                    Scanning(1) = sNDPKey & "  " & Build

                    lvi = New ListViewItem(Scanning)
                    ListView1.Items.Add(lvi)

                ElseIf ServicePack <> "" AndAlso Install = "1" Then
                    Scanning(0) = "Microsoft NET. Framework"
                    ' For example, key v2.0 with Version 2.0.1 and SP 1 gives the row "v2.0  2.0.1
                    ' SP1". With Install "1" and no SP, nothing is added here.
                    Scanning(1) = sNDPKey & "  " & Build & "  SP" & ServicePack
                    lvi = New ListViewItem(Scanning)
                    ListView1.Items.Add(lvi)
                End If

                ' An empty Version means the data sits in subkeys. Rows from the two branches
                ' below are added as plain text, so the whole label lands in the first column.
                If Build = "" Then ' now we have sub version listing
                    For Each sSubKey In NDPKey.GetSubKeyNames()
                        Dim ccKey As Microsoft.Win32.RegistryKey = NDPKey.OpenSubKey(sSubKey)
                        Build = CType(ccKey.GetValue("Version", ""), String)
                        ServicePack = ccKey.GetValue("SP", "").ToString()
                        Install = ccKey.GetValue("Install", "").ToString()

                        If Install = "" Then 'no install info, must be later.
                            Scanning(1) = sNDPKey & "  " & Build
                            lvi = New ListViewItem(Scanning)
                            ListView1.Items.Add(lvi)

                        ElseIf ServicePack <> "" AndAlso Install = "1" Then
                            ListView1.Items.Add("Microsoft NET. Framework " & sNDPKey & " " & sSubKey & "  " & Build & "  SP" & ServicePack)
                        ElseIf Install = "1" Then

                            ListView1.Items.Add("Microsoft NET. Framework " & sNDPKey & " " & sSubKey & "  " & Build)
                        End If
                        ccKey.Close()
                    Next

                End If
                ' The key is closed only after its subkeys have been read.
                NDPKey.Close()
            End If
        Next
        FWKEY.Close()
        BaseKey.Close()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the link with the shell's default handler.
        System.Diagnostics.Process.Start("http://tools-forum.example/member.php?u=1")
    End Sub
End Class
