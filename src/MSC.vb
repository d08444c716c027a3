''' <summary>
''' Runs four unit calculations on one form, and ComboBox2 decides which of four panels is visible.
''' MSCCalculation converts a size between bit and byte units. DMSCalculation multiplies a duration
''' by a data rate to get a size. MSDCalculation divides a size by a rate to get an HH:MM:SS time,
''' and DRCalculation divides a size by a duration to get a rate. A calculation runs on a button
''' click, on Enter in one of its input boxes or on a change in one of its unit combo boxes. Each
''' calculation first reads NotationTCB to pick 1024 or 1000 as the kilo factor and shows any
''' conversion error through its own Catch, and three of the result boxes reformat themselves when
''' their text changes.
''' </summary>
Public Class MSC

    ''' <summary>
    ''' Converts the number in FileSizeCTB from one unit to another, as named by the "from &gt; to"
    ''' text in ComboBox1. The result goes to FSCResultTB and the name of the target unit goes to
    ''' Label18.
    ''' </summary>
    Private Sub MSCCalculation()

        Try
            ' The notation text picks the factor set for the whole conversion. Any notation text
            ' other than the two exact strings matched here runs nothing and shows no message.
            If NotationTCB.Text = "'kilo' is 1024" Then
                ' An empty size gives a prompt and no calculation, so the previous result stays on
                ' screen.
                If FileSizeCTB.Text = "" Then
                    MsgBox("Please Enter Media Size")
                Else
                    If FileSizeCTB.Text <> "" Then
                        ' Char.IsNumber narrows the text to its first character, so only that
                        ' character has to be a digit. Text such as "1a" passes and then fails in
                        ' the multiplication, and the Catch shows that error.
                        If Not Char.IsNumber(FileSizeCTB.Text) Then
                            MsgBox("This field only accepts numbers")
                            Exit Sub
                        End If
                        ' Each branch multiplies the text by one fixed factor. The string is
                        ' converted to a number by late binding, so the product is a Double. If
                        ' ComboBox1 holds text that matches no branch, both Label18 and
                        ' FSCResultTB keep their old values.
                        If ComboBox1.Text = "Bytes > bits" Then
                            Label18.Text = "bits"
                            ' For example, 5 Bytes > bits is 5 * 8 = 40.
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "Bytes > kbits" Then
                            Label18.Text = "kilobits"
                            ' 0.0078125 is 8 / 1024, so 1024 Bytes gives 8 kilobits.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0078125)
                        ElseIf ComboBox1.Text = "Bytes > Mbits" Then
                            Label18.Text = "Megabits"
                            ' 0.00000762939453125 is 8 / 1048576, the number of megabits in one
                            ' byte when a kilo is 1024.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.00000762939453125)
                        ElseIf ComboBox1.Text = "Bytes > kBytes" Then
                            Label18.Text = "kiloBytes"
                            ' 0.0009765625 is 1 / 1024. For example, 2048 Bytes gives 2 kiloBytes.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0009765625)
                        ElseIf ComboBox1.Text = "Bytes > MBytes" Then
                            Label18.Text = "MegaBytes"
                            ' 0.00000095367431640625 is 1 / 1048576, that is 1 / (1024 * 1024).
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.00000095367431640625)
                        ElseIf ComboBox1.Text = "kBytes > bits" Then
                            Label18.Text = "bits"
                            ' 8192 is 8 * 1024, the number of bits in one kiloByte.
                            FSCResultTB.Text = (FileSizeCTB.Text * 8192)
                        ElseIf ComboBox1.Text = "kBytes > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "kBytes > Mbits" Then
                            Label18.Text = "Megabits"
                            ' 0.0078125 is 8 / 1024, so 128 kBytes gives exactly 1 Megabit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0078125)
                        ElseIf ComboBox1.Text = "kBytes > Bytes" Then
                            Label18.Text = "Bytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1024)
                        ElseIf ComboBox1.Text = "kBytes > MBytes" Then
                            Label18.Text = "MegaBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0009765625)
                        ElseIf ComboBox1.Text = "MBytes > bits" Then
                            Label18.Text = "bits"
                            ' 8388608 is 8 * 1024 * 1024. For example, 700 MBytes gives
                            ' 5,872,025,600 bits.
                            FSCResultTB.Text = (FileSizeCTB.Text * 8388608)
                        ElseIf ComboBox1.Text = "MBytes > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8192)
                        ElseIf ComboBox1.Text = "MBytes > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "MBytes > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 1048576 is 1024 * 1024, the number of bytes in a MegaByte under this
                            ' notation.
                            FSCResultTB.Text = (FileSizeCTB.Text * 1048576)
                        ElseIf ComboBox1.Text = "MBytes > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1024)
                        ElseIf ComboBox1.Text = "bits > kbits" Then
                            Label18.Text = "kilobits"
                            ' 0.0009765625 is 1 / 1024, so 1024 bits gives 1 kilobit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0009765625)
                        ElseIf ComboBox1.Text = "bits > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.00000095367431640625)
                        ElseIf ComboBox1.Text = "bits > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 0.125 is 1 / 8 and does not depend on the kilo factor, so the 1000
                            ' branch uses the same value.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                        ElseIf ComboBox1.Text = "bits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            ' 0.0001220703125 is 1 / 8192, the number of kiloBytes in one bit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0001220703125)
                        ElseIf ComboBox1.Text = "bits > MBytes" Then
                            Label18.Text = "MegaBytes"
                            ' This literal is 1 / 8388608 written out to fifteen significant
                            ' digits, so the last digits of a large result can differ slightly
                            ' from an exact division.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000000119209289550781)
                        ElseIf ComboBox1.Text = "kbits > bits" Then
                            Label18.Text = "bits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1024)
                        ElseIf ComboBox1.Text = "kbits > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0009765625)
                        ElseIf ComboBox1.Text = "kbits > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 128 is 1024 / 8, the number of bytes in one kilobit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 128)
                        ElseIf ComboBox1.Text = "kbits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                        ElseIf ComboBox1.Text = "kbits > MBytes" Then
                            Label18.Text = "MegaBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.0001220703125)
                        ElseIf ComboBox1.Text = "Mbits > bits" Then
                            Label18.Text = "bits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1048576)
                        ElseIf ComboBox1.Text = "Mbits > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1024)
                        ElseIf ComboBox1.Text = "Mbits > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 131072 is 1048576 / 8, the number of bytes in one Megabit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 131072)
                        ElseIf ComboBox1.Text = "Mbits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 128)
                        ElseIf ComboBox1.Text = "Mbits > MBytes" Then
                            Label18.Text = "Megabytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                            'we close off all the If.. statements here
                        End If
                    End If
                End If
            ElseIf NotationTCB.Text = "'kilo' is 1000" Then
                If FileSizeCTB.Text = "" Then
                    MsgBox("Please Enter Media Size")
                Else
                    If FileSizeCTB.Text <> "" Then
                        ' Only the first character is tested here too, so "5x" passes this check
                        ' and then fails in the multiplication.
                        If Not Char.IsNumber(FileSizeCTB.Text) Then
                            MsgBox("This field only accepts numbers")
                            Exit Sub
                        End If
                        If ComboBox1.Text = "Bytes > bits" Then
                            Label18.Text = "bits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "Bytes > kbits" Then
                            Label18.Text = "kilobits"
                            ' 0.008 is 8 / 1000. For example, 500 Bytes gives 4 kilobits.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.008)
                        ElseIf ComboBox1.Text = "Bytes > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000008)
                        ElseIf ComboBox1.Text = "Bytes > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.001)
                        ElseIf ComboBox1.Text = "Bytes > MBytes" Then
                            Label18.Text = "MegaBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000001)
                        ElseIf ComboBox1.Text = "kBytes > bits" Then
                            Label18.Text = "bits"
                            ' 8000 is 8 * 1000, the number of bits in one kiloByte under this
                            ' notation.
                            FSCResultTB.Text = (FileSizeCTB.Text * 8000)
                        ElseIf ComboBox1.Text = "kBytes > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "kBytes > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.008)
                        ElseIf ComboBox1.Text = "kBytes > Bytes" Then
                            Label18.Text = "Bytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000)
                        ElseIf ComboBox1.Text = "kBytes > MBytes" Then
                            Label18.Text = "MegaBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.001)
                        ElseIf ComboBox1.Text = "MBytes > bits" Then
                            Label18.Text = "bits"
                            ' 8000000 is 8 * 1000 * 1000. For example, 700 MBytes gives
                            ' 5,600,000,000 bits, which is less than the 1024 result for the same
                            ' input.
                            FSCResultTB.Text = (FileSizeCTB.Text * 8000000)
                        ElseIf ComboBox1.Text = "MBytes > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8000)
                        ElseIf ComboBox1.Text = "MBytes > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 8)
                        ElseIf ComboBox1.Text = "MBytes > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 1000000 is 1000 * 1000, the number of Bytes in one MegaByte under
                            ' this notation.
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000000)
                        ElseIf ComboBox1.Text = "MBytes > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000)
                        ElseIf ComboBox1.Text = "bits > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.001)
                        ElseIf ComboBox1.Text = "bits > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000001)
                        ElseIf ComboBox1.Text = "bits > Bytes" Then
                            Label18.Text = "Bytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                        ElseIf ComboBox1.Text = "bits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            ' 0.000125 is 1 / 8000. For example, 8000 bits gives 1 kiloByte.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000125)
                        ElseIf ComboBox1.Text = "bits > MBytes" Then
                            Label18.Text = "MegaBytes"
                            ' 0.000000125 is 1 / 8000000, the number of MegaBytes in one bit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000000125)
                        ElseIf ComboBox1.Text = "kbits > bits" Then
                            Label18.Text = "bits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000)
                        ElseIf ComboBox1.Text = "kbits > Mbits" Then
                            Label18.Text = "Megabits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.001)
                        ElseIf ComboBox1.Text = "kbits > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 125 is 1000 / 8, the number of bytes in one kilobit.
                            FSCResultTB.Text = (FileSizeCTB.Text * 125)
                        ElseIf ComboBox1.Text = "kbits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                        ElseIf ComboBox1.Text = "kbits > MBytes" Then
                            Label18.Text = "MegaBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.000125)
                        ElseIf ComboBox1.Text = "Mbits > bits" Then
                            Label18.Text = "bits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000000)
                        ElseIf ComboBox1.Text = "Mbits > kbits" Then
                            Label18.Text = "kilobits"
                            FSCResultTB.Text = (FileSizeCTB.Text * 1000)
                        ElseIf ComboBox1.Text = "Mbits > Bytes" Then
                            Label18.Text = "Bytes"
                            ' 125000 is 1000000 / 8. For example, 2 Mbits gives 250,000 Bytes.
                            FSCResultTB.Text = (FileSizeCTB.Text * 125000)
                        ElseIf ComboBox1.Text = "Mbits > kBytes" Then
                            Label18.Text = "kiloBytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 125)
                        ElseIf ComboBox1.Text = "Mbits > MBytes" Then
                            Label18.Text = "Megabytes"
                            FSCResultTB.Text = (FileSizeCTB.Text * 0.125)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The Catch covers text that will not convert to a number and arithmetic overflow. The
            ' message is shown, and any control already updated before the failing line keeps its
            ' new text.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works out a media size from a duration (DurationTB) and a data rate (DataRateTB in the
    ''' DataRateCB unit). The size is written to FSCResultsTB in the UnitCB unit.
    ''' </summary>
    Private Sub DMSCalculation()

        Try
            If NotationTCB.Text = "'kilo' is 1024" Then
                ' MaskCompleted is False until every required position of the duration mask is
                ' filled. The Or operator evaluates both sides, and either failing condition gives
                ' the same prompt.
                If DataRateTB.Text = "" Or DurationTB.MaskCompleted = False Then
                    MsgBox("Please enter Duration and/or Data Rate.")
                Else
                    If DataRateTB.Text <> "" Then
                        ' Only the first character of the rate is tested. A bad tail fails in the
                        ' multiplication further down and the Catch shows the error.
                        If Not Char.IsNumber(DataRateTB.Text) Then
                            MsgBox("The Data Rate field only accepts numbers")
                            Exit Sub
                        End If
                        ' The colons are removed so that the digits can be cut into hours, minutes
                        ' and seconds by position.
                        Dim masks As String = DurationTB.Text
                        masks = masks.Replace(":", "")
                        Dim masklength As Integer = masks.Length
                        ' With six digits left, masklength - 4 is 2, so each Substring takes two
                        ' digits. For example, "01:30:00" becomes "013000": hours 1 * 3600 = 3600,
                        ' minutes 30 * 60 = 1800 and seconds 0, for 5400 in total.
                        Dim hours As Integer = masks.Substring(0, masklength - 4) * 3600
                        Dim minutes As Integer = masks.Substring(2, masklength - 4) * 60
                        Dim seconds As Integer = masks.Substring(4, masklength - 4)
                        ' The total is an Integer count of whole seconds. It is multiplied by the
                        ' rate in each branch below.
                        Dim totalseconds As Integer = (hours + minutes + seconds)

                        ' Each rate unit first computes Result = seconds * rate, which is the size
                        ' in the rate's own base unit. It then scales Result into the UnitCB unit.
                        ' A rate unit or target unit that matches no branch leaves FSCResultsTB
                        ' unchanged.
                        If DataRateCB.Text = "bits/sec" Then
                            ' Result is stored as a String and converted back to a number when it
                            ' is multiplied. When the target unit equals the rate's base unit, the
                            ' string is assigned as it stands.
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then '1 bits = 0.125 Bytes
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.0001220703125)
                            ElseIf UnitCB.Text = "MBytes" Then
                                ' For example, 3600 seconds at 1000 bits/sec is 3,600,000 bits.
                                ' Multiplied by about 1 / 8388608, that gives roughly 0.429
                                ' MBytes.
                                FSCResultsTB.Text = (Result * 0.000000119209289550781)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 0.0009765625)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.00000095367431640625)
                            End If
                            'kbits/sec
                        ElseIf DataRateCB.Text = "kbits/sec" Then
                            ' For example, 01:00:00 at 128 kbits/sec gives Result = 460800
                            ' kilobits. For MBytes this is 460800 * 0.0001220703125 = 56.25.
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                ' 128 is 1024 / 8, the number of Bytes in one kilobit.
                                FSCResultsTB.Text = (Result * 128)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.0001220703125)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 1024)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.0009765625)
                            End If
                            'Mbits/sec
                        ElseIf DataRateCB.Text = "Mbits/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                ' 131072 is 1048576 / 8, the number of Bytes in one Megabit.
                                FSCResultsTB.Text = (Result * 131072)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 128)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 1048576)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 1024)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = Result
                            End If
                            'Bytes/sec
                        ElseIf DataRateCB.Text = "Bytes/sec" Then
                            ' For Bytes/sec, Result is already in Bytes. The factors below are the
                            ' same as the Bytes rows of the size converter.
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.0009765625)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.00000095367431640625)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 8)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 0.0078125)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.00000762939453125)
                            End If
                            'kBytes/sec
                        ElseIf DataRateCB.Text = "kBytes/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = (Result * 1024)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.0009765625)
                            ElseIf UnitCB.Text = "bits" Then
                                ' 8192 is 8 * 1024, the number of bits in one kiloByte.
                                FSCResultsTB.Text = (Result * 8192)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 8)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.0078125)
                            End If
                            'MBytes/sec
                        ElseIf DataRateCB.Text = "MBytes/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = (Result * 1048576)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 1024)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "bits" Then
                                ' 8388608 is 8 * 1024 * 1024, the number of bits in one MegaByte.
                                FSCResultsTB.Text = (Result * 8388608)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 8192)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 8)
                            End If
                        End If
                    End If
                End If
            ElseIf NotationTCB.Text = "'kilo' is 1000" Then
                If DataRateTB.Text = "" Or DurationTB.MaskCompleted = False Then
                    MsgBox("Please enter Duration and/or Data Rate.")
                Else
                    If DataRateTB.Text <> "" Then
                        If Not Char.IsNumber(DataRateTB.Text) Then
                            MsgBox("The Data Rate field only accepts numbers")
                            Exit Sub
                        End If
                        Dim masks As String = DurationTB.Text
                        masks = masks.Replace(":", "")
                        Dim masklength As Integer = masks.Length
                        ' The slicing is the same as in the 1024 branch and also expects exactly
                        ' six digits after the colons are removed.
                        Dim hours As Integer = masks.Substring(0, masklength - 4) * 3600
                        Dim minutes As Integer = masks.Substring(2, masklength - 4) * 60
                        Dim seconds As Integer = masks.Substring(4, masklength - 4)
                        Dim totalseconds As Integer = (hours + minutes + seconds)
                        If DataRateCB.Text = "bits/sec" Then
                            ' For example, 10 seconds at 8000 bits/sec gives Result = 80000 bits,
                            ' which is 10000 Bytes or 0.01 MBytes.
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.000125)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.000000125)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 0.001)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.000001)
                            End If
                            'kbits/sec
                        ElseIf DataRateCB.Text = "kbits/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                ' 125 is 1000 / 8, the number of Bytes in one kilobit.
                                FSCResultsTB.Text = (Result * 125)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.000125)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 1000)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.001)
                            End If
                            'Mbits/sec
                        ElseIf DataRateCB.Text = "Mbits/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                ' 125000 is 1000000 / 8. For example, 60 seconds at 2 Mbits/sec is
                                ' 120 Megabits, which is 15,000,000 Bytes.
                                FSCResultsTB.Text = (Result * 125000)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 125)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.125)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 1000000)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 1000)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = Result
                            End If
                            'Bytes/sec
                        ElseIf DataRateCB.Text = "Bytes/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 0.001)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.000001)
                            ElseIf UnitCB.Text = "bits" Then
                                FSCResultsTB.Text = (Result * 8)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 0.008)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.000008)
                            End If
                            'kBytes/sec
                        ElseIf DataRateCB.Text = "kBytes/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = (Result * 1000)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = (Result * 0.001)
                            ElseIf UnitCB.Text = "bits" Then
                                ' 8000 is 8 * 1000, the number of bits in one kiloByte.
                                FSCResultsTB.Text = (Result * 8000)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 8)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 0.008)
                            End If
                            'MBytes/sec
                        ElseIf DataRateCB.Text = "MBytes/sec" Then
                            Dim Result As String = totalseconds * DataRateTB.Text
                            If UnitCB.Text = "Bytes" Then
                                FSCResultsTB.Text = (Result * 1000000)
                            ElseIf UnitCB.Text = "kBytes" Then
                                FSCResultsTB.Text = (Result * 1000)
                            ElseIf UnitCB.Text = "MBytes" Then
                                FSCResultsTB.Text = Result
                            ElseIf UnitCB.Text = "bits" Then
                                ' 8000000 is 8 * 1000 * 1000. For example, 2 seconds at 1
                                ' MBytes/sec is 2 MBytes, which is 16,000,000 bits.
                                FSCResultsTB.Text = (Result * 8000000)
                            ElseIf UnitCB.Text = "kbits" Then
                                FSCResultsTB.Text = (Result * 8000)
                            ElseIf UnitCB.Text = "Mbits" Then
                                FSCResultsTB.Text = (Result * 8)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Conversion and overflow errors from either notation branch end up here and are shown
            ' as a message.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works out a playing time from a size in MBytes (FilesizeTB) and a data rate (TextBox2). The
    ''' result is written to TextBox3 as HH:MM:SS. Any exception is shown by the Catch, leaving
    ''' the previous duration on screen.
    ''' </summary>
    Private Sub MSDCalculation()

        Try
            ' The notation only affects how the MBytes size is scaled into the rate's unit. The
            ' division and the time split are the same in both branches.
            If NotationTCB.Text = "'kilo' is 1024" Then
                ' Both the size and the rate must be non-empty before any parsing is tried.
                If FilesizeTB.Text = "" Or TextBox2.Text = "" Then
                    MsgBox("Please enter Media Size and/or Duration")
                Else
                    If FilesizeTB.Text <> "" Or TextBox2.Text <> "" Then
                        ' Both fields are checked in turn, and the first one that fails ends the
                        ' routine after its message.
                        If Not Char.IsNumber(FilesizeTB.Text) Then
                            MsgBox("The Media Size field only accepts numbers")
                            Exit Sub
                        End If
                        If Not Char.IsNumber(TextBox2.Text) Then
                            MsgBox("The Data Rate field only accepts numbers")
                            Exit Sub
                        End If

                        ' In each branch the size, which is taken as MBytes, is first scaled into
                        ' the base unit of the chosen rate, then divided by the rate to give
                        ' seconds. A rate unit that matches no branch leaves TextBox3 as it was.
                        If DataRateCB2.Text = "Bytes/sec" Then
                            ' 1048576 is the number of Bytes in one MByte. The product is held as
                            ' a String until the division converts it back.
                            Dim CalcBps As String = FilesizeTB.Text * 1048576
                            ' A fractional rate is kept as it is. A rate of 0 makes the division
                            ' infinite, and the Catch shows the error of storing that as Integer.
                            Dim CalcDRate As Double = TextBox2.Text
                            ' Fix discards the fractional part of a second. For example, 700
                            ' MBytes at 128 kBytes/sec is 716800 / 128 = 5600 seconds.
                            Dim SumSeconds As Integer = Fix(CalcBps / CalcDRate)

                            ' The seconds are split with integer division and Mod. For 5600
                            ' seconds: Hours = 5600 \ 3600 = 1, 5600 Mod 3600 = 2000, Minutes =
                            ' 2000 \ 60 = 33 and Seconds = 2000 Mod 60 = 20, which shows
                            ' "01:33:20".
                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            ' The "00" format pads each part to at least two digits. A time of 100
                            ' hours or more shows three or more digits in the hours part.
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        ElseIf DataRateCB2.Text = "kBytes/sec" Then
                            Dim CalcKBps As String = FilesizeTB.Text * 1024
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcKBps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        ElseIf DataRateCB2.Text = "MBytes/sec" Then
                            ' The rate is already in MBytes per second, so the size is divided
                            ' without scaling.
                            Dim CalcMBps As String = FilesizeTB.Text
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcMBps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")
                            'bits/sec
                        ElseIf DataRateCB2.Text = "bits/sec" Then
                            ' 8388608 bits make one MByte. For example, 1 MByte at 8388608
                            ' bits/sec takes 1 second.
                            Dim CalcBitsps As String = FilesizeTB.Text * 8388608
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcBitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                            'kbits/sec
                        ElseIf DataRateCB2.Text = "kbits/sec" Then
                            ' For example, 700 MBytes is 700 * 8192 = 5734400 kilobits. At 128
                            ' kbits/sec that is 44800 seconds, which shows as "12:26:40".
                            Dim CalcKbitsps As String = FilesizeTB.Text * 8192
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcKbitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                            'Mbits/sec
                        ElseIf DataRateCB2.Text = "Mbits/sec" Then
                            ' 8 Megabits make one MByte, so 100 MBytes at 8 Mbits/sec takes 100
                            ' seconds.
                            Dim CalcMBitsps As String = FilesizeTB.Text * 8
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcMBitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        End If
                    End If
                End If
            ElseIf NotationTCB.Text = "'kilo' is 1000" Then
                ' This prompt and the checks below match the 1024 branch. Only the scale factors
                ' differ.
                If FilesizeTB.Text = "" Or TextBox2.Text = "" Then
                    MsgBox("Please enter Media Size and/or Duration")
                Else
                    If FilesizeTB.Text <> "" Or TextBox2.Text <> "" Then
                        If Not Char.IsNumber(FilesizeTB.Text) Then
                            MsgBox("The Media Size field only accepts numbers")
                            Exit Sub
                        End If
                        If Not Char.IsNumber(TextBox2.Text) Then
                            MsgBox("The Data Rate field only accepts numbers")
                            Exit Sub
                        End If

                        If DataRateCB2.Text = "Bytes/sec" Then
                            ' 1000000 Bytes make one MByte under this notation.
                            Dim CalcBps As String = FilesizeTB.Text * 1000000
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcBps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        ElseIf DataRateCB2.Text = "kBytes/sec" Then
                            ' For example, 700 MBytes is 700000 kBytes. At 128 kBytes/sec that is
                            ' 5468.75 seconds, which Fix turns into 5468 and which shows as
                            ' "01:31:08".
                            Dim CalcKBps As String = FilesizeTB.Text * 1000
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcKBps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        ElseIf DataRateCB2.Text = "MBytes/sec" Then
                            Dim CalcMBps As String = FilesizeTB.Text
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcMBps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")
                            'bits/sec
                        ElseIf DataRateCB2.Text = "bits/sec" Then
                            ' 8000000 bits make one MByte under this notation.
                            Dim CalcBitsps As String = FilesizeTB.Text * 8000000
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcBitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                            'kbits/sec
                        ElseIf DataRateCB2.Text = "kbits/sec" Then
                            ' 8000 kilobits make one MByte. For example, 1 MByte at 8000 kbits/sec
                            ' takes 1 second.
                            Dim CalcKbitsps As String = FilesizeTB.Text * 8000
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcKbitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                            'Mbits/sec
                        ElseIf DataRateCB2.Text = "Mbits/sec" Then
                            Dim CalcMBitsps As String = FilesizeTB.Text * 8
                            Dim CalcDRate As Double = TextBox2.Text
                            Dim SumSeconds As Integer = Fix(CalcMBitsps / CalcDRate)

                            Dim Hours As Integer = SumSeconds \ 3600
                            Dim Minutes As Integer = ((SumSeconds Mod 3600) \ 60)
                            Dim Seconds As Integer = ((SumSeconds Mod 3600) Mod 60)
                            TextBox3.Text = Hours.ToString("00") & ":" & Minutes.ToString("00") & ":" & Seconds.ToString("00")

                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' A zero rate, an infinite quotient stored as Integer, or text that will not convert
            ' all end here as a message box.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works out the data rate needed to fit a size in MBytes (FS2DRTextBox) into a duration
    ''' (Duration2DRMTB). The rate is written to DRTB in the D2DRCB unit.
    ''' </summary>
    Private Sub DRCalculation()

        Try
            If NotationTCB.Text = "'kilo' is 1024" Then

                ' An empty size or an incomplete duration mask stops the routine here. The ElseIf
                ' below then re-checks the size, which is non-empty at that point.
                If FS2DRTextBox.Text = "" Or Duration2DRMTB.MaskCompleted = False Then

                    MsgBox("Please enter Media Size and/or Duration")

                ElseIf FS2DRTextBox.Text <> "" Then
                    ' Only the first character of the size is tested. A bad tail fails in the
                    ' division and is reported by the Catch.
                    If Not Char.IsNumber(FS2DRTextBox.Text) Then
                        MsgBox("This field only accepts numbers")
                        Exit Sub
                    End If

                    'Calculation
                    Dim masks As String = Duration2DRMTB.Text
                    ' The six digits left after the colons are removed are split two at a time, as
                    ' in DMSCalculation. For example, "01:00:00" gives 3600 seconds.
                    masks = masks.Replace(":", "")
                    Dim masklength As Integer = masks.Length
                    Dim hours As Integer = masks.Substring(0, masklength - 4) * 3600
                    Dim minutes As Integer = masks.Substring(2, masklength - 4) * 60
                    Dim seconds As Integer = masks.Substring(4, masklength - 4)
                    ' A duration of "00:00:00" gives 0 here. The division below then yields
                    ' infinity, and converting that to Integer or Decimal raises an error that the
                    ' Catch shows.
                    Dim totalseconds As Integer = (hours + minutes + seconds)

                    ' The size is divided by the seconds first and then scaled from MBytes into
                    ' the chosen rate unit. A unit that matches no branch leaves DRTB unchanged.
                    If D2DRCB.Text = "Bytes/sec" Then
                        ' Storing into an Integer rounds the Double to the nearest whole number,
                        ' with halves going to the even number. For example, 700 MBytes over 3600
                        ' seconds is 203889.78 Bytes/sec, which becomes 203890.
                        Dim Result1 As Integer = (FS2DRTextBox.Text / totalseconds) * 1048576
                        DRTB.Text = Result1

                    ElseIf D2DRCB.Text = "kBytes/sec" Then
                        ' For example, 700 / 3600 * 1024 = 199.11, which is stored as 199
                        ' kBytes/sec.
                        Dim Result2 As Integer = (FS2DRTextBox.Text / totalseconds) * 1024
                        DRTB.Text = Result2

                    ElseIf D2DRCB.Text = "MBytes/sec" Then
                        ' Decimal keeps the fraction. For example, 700 / 3600 gives 0.19444, which
                        ' DRTB then shows as "0.194".
                        Dim Result3 As Decimal = (FS2DRTextBox.Text / totalseconds)
                        DRTB.Text = Result3

                    ElseIf D2DRCB.Text = "bits/sec" Then
                        ' For example, 700 / 3600 * 8388608 = 1631118.2, which is stored as
                        ' 1631118. A rate above the Integer limit of 2,147,483,647 raises an
                        ' overflow that the Catch reports.
                        Dim Result4 As Integer = (FS2DRTextBox.Text / totalseconds) * 8388608
                        DRTB.Text = Result4

                    ElseIf D2DRCB.Text = "kbits/sec" Then
                        ' For example, 700 / 3600 * 8192 = 1592.89, which rounds to 1593
                        ' kbits/sec.
                        Dim Result5 As Integer = (FS2DRTextBox.Text / totalseconds) * 8192
                        DRTB.Text = Result5

                    ElseIf D2DRCB.Text = "Mbits/sec" Then
                        ' For example, 700 / 3600 * 8 = 1.5556, which is kept as a Decimal and
                        ' shown as "1.556".
                        Dim Result6 As Decimal = (FS2DRTextBox.Text / totalseconds) * 8
                        DRTB.Text = Result6
                    End If
                End If
            ElseIf NotationTCB.Text = "'kilo' is 1000" Then
                ' The same checks as the 1024 branch, followed by factors based on 1000.
                If FS2DRTextBox.Text = "" Or Duration2DRMTB.MaskCompleted = False Then

                    MsgBox("Please enter Media Size and/or Duration")

                ElseIf FS2DRTextBox.Text <> "" Then
                    If Not Char.IsNumber(FS2DRTextBox.Text) Then
                        MsgBox("This field only accepts numbers")
                        Exit Sub
                    End If

                    'Calculation
                    Dim masks As String = Duration2DRMTB.Text
                    masks = masks.Replace(":", "")
                    Dim masklength As Integer = masks.Length
                    Dim hours As Integer = masks.Substring(0, masklength - 4) * 3600
                    Dim minutes As Integer = masks.Substring(2, masklength - 4) * 60
                    Dim seconds As Integer = masks.Substring(4, masklength - 4)
                    Dim totalseconds As Integer = (hours + minutes + seconds)

                    If D2DRCB.Text = "Bytes/sec" Then
                        ' For example, 700 MBytes over 3600 seconds is 700 / 3600 * 1000000 =
                        ' 194444.44, which is stored as 194444 Bytes/sec.
                        Dim Result1 As Integer = (FS2DRTextBox.Text / totalseconds) * 1000000
                        DRTB.Text = Result1

                    ElseIf D2DRCB.Text = "kBytes/sec" Then
                        ' For example, 700 / 3600 * 1000 = 194.44, which is stored as 194
                        ' kBytes/sec.
                        Dim Result2 As Integer = (FS2DRTextBox.Text / totalseconds) * 1000
                        DRTB.Text = Result2

                    ElseIf D2DRCB.Text = "MBytes/sec" Then
                        Dim Result3 As Decimal = (FS2DRTextBox.Text / totalseconds)
                        DRTB.Text = Result3

                    ElseIf D2DRCB.Text = "bits/sec" Then
                        ' For example, 700 / 3600 * 8000000 = 1555555.6, which rounds to 1555556
                        ' bits/sec.
                        Dim Result4 As Integer = (FS2DRTextBox.Text / totalseconds) * 8000000
                        DRTB.Text = Result4

                    ElseIf D2DRCB.Text = "kbits/sec" Then
                        ' For example, 700 / 3600 * 8000 = 1555.56, which rounds to 1556
                        ' kbits/sec.
                        Dim Result5 As Integer = (FS2DRTextBox.Text / totalseconds) * 8000
                        DRTB.Text = Result5

                    ElseIf D2DRCB.Text = "Mbits/sec" Then
                        Dim Result6 As Decimal = (FS2DRTextBox.Text / totalseconds) * 8
                        DRTB.Text = Result6
                    End If
                End If
            End If
        Catch ex As Exception
            ' All conversion, division and overflow errors from this routine are shown here as a
            ' message.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the starting unit choices for every panel before the form is shown. These texts must
    ''' match the strings the calculations compare against, or those calculations do nothing.
    ''' </summary>
    Private Sub MSC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Label18 stays blank until the first size conversion writes a unit name into it.
        Label18.Text = ""
        DataRateCB.Text = "kbits/sec"
        DataRateCB2.Text = "kbits/sec"
        ComboBox1.Text = "Bytes > bits"
        UnitCB.Text = "MBytes"
        D2DRCB.Text = "kbits/sec"
        ' Every calculation takes its 1024 branch until the user picks the other notation.
        NotationTCB.Text = "'kilo' is 1024"
        ' This text names the panel to show. It must match one of the strings tested in
        ' ComboBox2_SelectedIndexChanged.
        ComboBox2.Text = "Media Size Converter"
    End Sub

    ''' <summary>
    ''' Shows exactly one of the four panels for each of the four recognised texts. Any other text
    ''' leaves the visibility of the panels as it was.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Text = "Media Size Converter" Then
            SizeConverter.Visible = True
            DataRate.Visible = False
            DurationtoMediaSize.Visible = False
            MediaSizetoDuration.Visible = False
        ElseIf ComboBox2.Text = "Duration to Media Size Calculator" Then
            SizeConverter.Visible = False
            DataRate.Visible = False
            DurationtoMediaSize.Visible = True
            MediaSizetoDuration.Visible = False
        ElseIf ComboBox2.Text = "Media Size to Duration Calculator" Then
            SizeConverter.Visible = False
            DataRate.Visible = False
            DurationtoMediaSize.Visible = False
            MediaSizetoDuration.Visible = True
        ElseIf ComboBox2.Text = "Data Rate Calculator" Then
            SizeConverter.Visible = False
            DataRate.Visible = True
            DurationtoMediaSize.Visible = False
            MediaSizetoDuration.Visible = False
        End If
    End Sub

    Private Sub FSCResultTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSCResultTB.TextChanged
        ' FormatNumber rounds to three decimals and adds digit grouping for the current culture,
        ' and Replace drops a ".000" ending. For example, 8192 shows as "8,192" and 0.0390625
        ' shows as "0.039". A value below 0.0005 becomes "0.000" and then "0".
        FSCResultTB.Text = FormatNumber(FSCResultTB.Text, 3).Replace(".000", "")
    End Sub
    Private Sub FSCResultsTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSCResultsTB.TextChanged
        ' Applies the same three-decimal formatting to the size that DMSCalculation writes.
        FSCResultsTB.Text = FormatNumber(FSCResultsTB.Text, 3).Replace(".000", "") 'remove .000
    End Sub
    Private Sub DRTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRTB.TextChanged
        ' Applies the same formatting to the rate. A Decimal such as 0.19444 keeps three decimals,
        ' and whole Integer results lose the ".000".
        DRTB.Text = FormatNumber(DRTB.Text, 3).Replace(".000", "") 'remove .000
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the form ends this screen. Any effect on the rest of the application depends on
        ' how the form was opened.
        Close()
    End Sub
    Private Sub FileSizeCTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FileSizeCTB.KeyPress
        ' Chr(13) is the Enter key. Setting Handled stops the box from taking the key as input,
        ' and the conversion then runs just as it does for the button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            MSCCalculation()
        End If
    End Sub
    Private Sub MSCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSCButton.Click
        MSCCalculation()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Picking a new unit pair converts again at once. With an empty size field, this shows the
        ' size prompt.
        MSCCalculation()
    End Sub

    Private Sub DMSCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMSCButton.Click
        DMSCalculation()
    End Sub
    Private Sub DurationTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DurationTB.KeyPress
        ' Enter in the duration box runs the same calculation as the DMSC button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DMSCalculation()
        End If
    End Sub
    Private Sub DataRateTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataRateTB.KeyPress
        ' Enter in the rate box also runs DMSCalculation, so either input box can start it.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DMSCalculation()
        End If
    End Sub
    Private Sub DataRateCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataRateCB.SelectedIndexChanged
        ' A change of rate unit recalculates at once. If the inputs are incomplete, the prompt
        ' appears.
        DMSCalculation()
    End Sub
    Private Sub UnitCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitCB.SelectedIndexChanged
        ' A change of target unit recalculates the size at once.
        DMSCalculation()
    End Sub

    Private Sub MSDCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSDCButton.Click
        MSDCalculation()
    End Sub
    Private Sub FilesizeTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FilesizeTB.KeyPress
        ' Enter in the size box runs the duration calculation.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            MSDCalculation()
        End If
    End Sub
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Enter in the rate box of this panel also runs MSDCalculation.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            MSDCalculation()
        End If
    End Sub
    Private Sub DataRateCB2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataRateCB2.SelectedIndexChanged
        ' A change of rate unit recomputes the duration at once.
        MSDCalculation()
    End Sub

    Private Sub DRCButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRCButton.Click
        DRCalculation()
    End Sub
    Private Sub FS2DRTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FS2DRTextBox.KeyPress
        ' Enter in the size box runs the rate calculation.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DRCalculation()
        End If
    End Sub
    Private Sub Duration2DRMTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Duration2DRMTB.KeyPress
        ' Enter in the duration mask also runs DRCalculation.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DRCalculation()
        End If
    End Sub
    Private Sub D2DRCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2DRCB.SelectedIndexChanged
        ' A change of rate unit recomputes DRTB at once.
        DRCalculation()
    End Sub

    Private Sub AboutMSCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMSCalculatorToolStripMenuItem.Click
        ' ShowDialog opens the about box modally, so this form waits until it is closed.
        AboutBoxMSC.ShowDialog()
    End Sub

    Private Sub MSCalculatorHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSCalculatorHelpToolStripMenuItem.Click
        ' The help window is also modal and blocks this form until it is closed.
        HelpMSC.ShowDialog()
    End Sub
End Class
