Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Late-bound table of message counts indexed (state j 0 to 7, msg_spacer 0 to 5). States 0 to
    ''' 5 are inputs and 6 to 7 are outputs. It must be filled before calc_ntw runs.
    ''' </summary>
    Dim num_nodes_rg = New Integer(7, 5) {} ' As Object
    ''' <summary>
    ''' Serves both as the AO readback processing offset and as the fixed offset that sets the
    ''' latest slot for every output message.
    ''' </summary>
    Private Const OUTPUT_PROCESSING_TIME As Integer = 200

    Private Shared num_messages_couldnt_fit As Integer
    ''' <summary>
    ''' Start value for lowest_group and out_lowest_group. It is above the slowest group (160), so
    ''' the first group with messages always replaces it, and it stays 500 for a side with none.
    ''' </summary>
    Private Const RG_NONE As Integer = 500
    ''' <summary>
    ''' Indexed by state j from 0 to 7. The entries must equal the Case strings used in calc_ntw
    ''' ("RTD", "TC", "AI", "DI", "DO_RDBK", "AO_RDBK"), or those inputs are never placed.
    ''' </summary>
    Dim ln_message_type_string = {"RTD", "TC", "AI", "DI", "AO_RDBK", "DO_RDBK", "AO", "DO"} ' This variable is used to map the message number to the message type

    ''' <summary>
    ''' Builds the input and output slot maps for the selected bus speed, paints both grids, lists
    ''' the messages that missed a slot and sets the warning labels. Any exception, including index
    ''' or division errors, ends in the single Catch, possibly after part of the grids has been
    ''' painted.
    ''' </summary>
    Sub calc_ntw() 'new ntw generator (for loadable data base)
        Dim j, x, y, z As Integer

        Dim lowest_rg As Integer

        ' (128) gives 129 entries, indices 0 to 128.
        Dim ln_input_message_map(128) As ln_input_message_map_type 'a structure containing the input messages
        Dim num_input_messages As Integer 'number of input messages
        Dim ln_output_message_map(128) As ln_input_message_map_type 'a structure containing the output messages
        Dim num_output_messages As Integer 'number of output messages
        Dim ln_input_slot_map(128) As ln_input_message_map_type 'the input messages placed into slots
        Dim ln_output_slot_map(128) As ln_input_message_map_type 'the output messages placed into slots
        Dim num_output_messages_couldnt_fit As Integer 'number of output messages that couldn't be placed

        Dim latest_offset As Integer
        Dim faster_than_20ms_used As Boolean
        ' Rate group = 5 * 2 ^ msg_spacer, so 5 gives 160 and 0 gives 5.
        Dim msg_spacer As Integer 'stores how many 8 slots are available
        Dim out_lowest_group As Integer 'the fastest output group, as lowest_group is for inputs
        Dim lowest_group As Integer 'keeps track of which group is being added
        Dim max_num_in_grp As Integer 'tells how many messages are allowed in the current group
        Dim group_used As Integer 'number in each group in the for statement
        Dim out_group_used As Integer 'number in each output group in the for statement

        faster_than_20ms_used = False
        Try

            'RESPONSE TIME STUFF-------------------------------------------------------
            'typical gpio_out_dsp processing times (in ms)
            'comes from DCM print when run in emulation
            'UPDATE from Rev 5.3         run with all inputs = DISABLE_PROCESS_CODE_MACRO
            'UPDATE from Rev 5.4         run with all inputs = ENABLE_PROCESS_CODE_MACRO
            Dim ln_processing_time As ln_processing_time_type ' stores the processing time for each node in rev 5.4
            ' Times are stored scaled by 10 and compared later against rateGroup * 100, e.g. 115
            ' becomes 1150.
            ln_processing_time.rtd_offset = 115 * 10 '115 at 1000hz in rev 5.4
            ln_processing_time.tc_offset = 115 * 10 '115 at 1000hz in rev 5.4
            ln_processing_time.ai_offset = 40 * 10 '40 at 1000hz in rev 5.4
            ln_processing_time.di_offset = 25 * 10 '25 at 1000 in rev 5.4
            ln_processing_time.do_rdbk_offset = 25 * 10 '25 at 1000 in rev 5.4
            ln_processing_time.ao_rdbk_offset = OUTPUT_PROCESSING_TIME
            Dim processing_unit As Integer 'keeps track of when messages need to be processed (every 10ms for all 8 nodes or every 5ms for 4 nodes)
            Dim processing_offsets_to_use() As Object 'the same offsets are used for all nodes except for AOs (which are depentent on the node)
            processing_unit = 50  'when AOs are taken into account it can't be higher than 50 (or 5 for redundant)

            'new 5.4
            ReDim processing_offsets_to_use(8)
            ' With the 50 processing unit added: RTD and TC 1200, AI 450, DI and DO_RDBK 300,
            ' AO_RDBK 250, and both output states 50.
            processing_offsets_to_use(0) = ln_processing_time.rtd_offset + processing_unit
            processing_offsets_to_use(1) = ln_processing_time.tc_offset + processing_unit
            processing_offsets_to_use(2) = ln_processing_time.ai_offset + processing_unit
            processing_offsets_to_use(3) = ln_processing_time.di_offset + processing_unit
            ' Index 4 takes the AO readback time and index 5 the DO readback time. The order must
            ' match state j as used with num_nodes_rg and ln_message_type_string.
            processing_offsets_to_use(4) = ln_processing_time.ao_rdbk_offset + processing_unit
            processing_offsets_to_use(5) = ln_processing_time.do_rdbk_offset + processing_unit
            processing_offsets_to_use(6) = processing_unit
            processing_offsets_to_use(7) = processing_unit

            'INPUTS-------------------------------------------------------------------
            'set variables to 0
            num_input_messages = 0
            'storeage is [0..128]

            '3 - 20 hz messages
            lowest_group = RG_NONE
            out_lowest_group = RG_NONE

            'EIC RTDs
            msg_spacer = 5

            'loop until I cycle through 128 messages
            Do
                'cycle through the number of sates (DO, DI, AI, ETC)
                For j = 0 To 5 'keeps track of the different states I go through. Only need 6 because I don't test the 7th value in the array
                    ' Count of state j messages in the current rate group. A count of 0 skips the
                    ' inner loop.
                    max_num_in_grp = num_nodes_rg(j, msg_spacer)
                    For x = 0 To max_num_in_grp - 1
                        'I found this value based on trial and error when I used the old 80ms builder
                        If lowest_group > 5 * 2 ^ msg_spacer Then
                            ' Groups are visited slowest first, so each group with messages is
                            ' smaller than the previous one. lowest_group ends as the fastest
                            ' input group, and group_used as its message count.
                            lowest_group = 5 * 2 ^ msg_spacer
                            group_used = 0 'reset the number used to 0
                        End If

                        group_used = group_used + 1 'update the number being used in the current group
                        ' Group 10 sets faster_than_20ms_used, which caps the slot search and
                        ' greys the unused columns. Group 5 alone does not set it.
                        If msg_spacer = 1 Then
                            faster_than_20ms_used = True
                        End If
                        If num_input_messages >= ln_input_message_map.Length Then
                            MsgBox("Number of input messsages exceeds available slots")
                            Exit Sub
                        End If
                        'Store the information in the array
                        ln_input_message_map(num_input_messages).rateGroup = 5 * 2 ^ msg_spacer 'keep track of which rate group the message is going into
                        ln_input_message_map(num_input_messages).msgOffset = processing_offsets_to_use(j)
                        ln_input_message_map(num_input_messages).msgNumber = num_input_messages 'keeps track of what message number I'm on
                        ln_input_message_map(num_input_messages).msgType = ln_message_type_string(j)
                        num_input_messages = num_input_messages + 1 'update the total number of messages stored
                    Next
                Next 'for j - all the ... in the loop

                'OUTPUTS-----------------------------------------------------------------
                'EIC AOs
                For j = 6 To 7 'keeps track of the different states I go through
                    max_num_in_grp = num_nodes_rg(j, msg_spacer)
                    For x = 0 To max_num_in_grp - 1

                        If out_lowest_group > 5 * 2 ^ msg_spacer Then
                            ' Same tracking for outputs: out_lowest_group ends as the fastest output
                            ' group, and out_group_used as its count.
                            out_lowest_group = 5 * 2 ^ msg_spacer
                            out_group_used = 0 'reset the number used to 0
                        End If

                        out_group_used = out_group_used + 1 'update the number being used in the current group
                        If msg_spacer = 1 Then
                            faster_than_20ms_used = True
                        End If
                        If num_output_messages >= ln_output_message_map.Length Then
                            MsgBox("Number of output messsages exceeds available slots")
                            Exit Sub
                        End If
                        'Store the information in the array
                        ln_output_message_map(num_output_messages).rateGroup = 5 * 2 ^ msg_spacer 'keep track of which rate group the message is going into
                        ' Output states 6 and 7 both get the bare 50 processing unit.
                        ln_output_message_map(num_output_messages).msgOffset = processing_offsets_to_use(j)
                        ln_output_message_map(num_output_messages).msgNumber = num_output_messages 'keeps track of what message number I'm on
                        ln_output_message_map(num_output_messages).msgType = ln_message_type_string(j)
                        num_output_messages = num_output_messages + 1 'update the total number of messages stored
                    Next
                Next 'for j - all the ... in the loop

                msg_spacer = msg_spacer - 1
            Loop While msg_spacer >= 0

            Dim offset As Integer

            num_messages_couldnt_fit = 0

            'seperating out the high speed [5, 10, 20 ] groups and lower speed [40 and under]
            'INPUT: Padding out the low speed groups----------------------------
            offset = (1000 \ Convert.ToInt32(Me.Baud.SelectedItem)) * 125
            msg_spacer = 5
            ' Rate groups are worked slowest first, from 160 (msg_spacer 5) down to 5 (msg_spacer
            ' 0), so slower groups claim the late slots before faster ones. The last pass tests 5
            ' * 2 ^ -1 = 2.5, which no stored rate group equals, so it places nothing.
            Do

                For j = 1 To num_input_messages

                    ' A message whose msgType matches none of the strings in these passes is
                    ' neither placed nor listed as missed.
                    Select Case ln_input_message_map(j - 1).msgType

                        Case "RTD"

                            'only put messages in the current group we are working on
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                                'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'calculate the postion available on the next slot (ex .7 slot will have an available postion on the next .5 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)
                                ' z is the last slot whose start still leaves room for the
                                ' processing offset inside the group period. Example at 1000
                                ' (offset 125), rate group 40 RTD: 4000 - 1200 = 2800, and 2800 \
                                ' 125 = 22. When any rate group 10 message exists, z is capped at
                                ' 10000 \ offset, which is 80 slots at 1000.
                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                                For x = x To 1 Step -1
                                    ' Scans from slot z down to 1 and takes the first free entry
                                    ' (index x - 1). rateGroup = 0 marks a free entry, which holds
                                    ' because the slot map is a fresh local on every call.
                                    ' Messages placed earlier keep the later slots, so the order
                                    ' of the passes decides which messages miss.
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ' The stored offset counts from x * offset although the
                                        ' entry is x - 1. For example, x = 22 at 1000 gives 2750 +
                                        ' 1200 = 3950 for an RTD, inside the 4000 period.
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                ' x <= 0 means the message was not placed. An exhausted scan
                                ' leaves x at 0. A start slot of zero or below skips the scan
                                ' entirely, e.g. rate group 5 RTD: 500 - 1200 = -700 and -700 \
                                ' 125 = -5.
                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ' Uses the x left by the scan: 0 after an exhausted scan gives
                                    ' just the message's own offset, and a negative start slot
                                    ' lowers it.
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If

                        Case "TC"
                            ' Same placement as the RTD case. RTD and TC share the first pass, so
                            ' they take the latest free slots of each group before AI, DI, DO_RDBK
                            ' and AO_RDBK.
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                                'makes sure the messages start of the half slot and not the full slot
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'calculate the postion available on the next slot (ex .7 slot will have an available postion on the next .5 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)
                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                For x = x To 1 Step -1
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If

                    End Select

                Next j 'FOR j = 1 TO 128

                ' AI has its own pass after RTD and TC, so within a rate group it only gets the
                ' slots they left free.
                For j = 1 To num_input_messages
                    Select Case ln_input_message_map(j - 1).msgType

                        Case "AI"
                            'only put messages in the current group we are working on
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                                'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                                'calculate the postion available on the next slot (ex .7 slot will have an available postion on the next .5 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)

                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                                For x = x To 1 Step -1
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If

                    End Select

                Next j 'FOR j = 1 TO 128

                ' DI and DO_RDBK share the third pass and get only what RTD, TC and AI left in the
                ' same rate group.
                For j = 1 To num_input_messages
                    Select Case ln_input_message_map(j - 1).msgType

                        Case "DI"
                            'only put messages in the current group we are working on
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then


                                'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)

                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                                For x = x To 1 Step -1
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If


                        Case "DO_RDBK"
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                                'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)

                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                                For x = x To 1 Step -1
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If

                    End Select

                Next j 'FOR j = 1 TO 128
                ' AO_RDBK is placed last in each rate group and is the first to miss when slots
                ' run short.
                For j = 1 To num_input_messages
                    Select Case ln_input_message_map(j - 1).msgType

                        Case "AO_RDBK"
                            If ln_input_message_map(j - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                                'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                                latest_offset = (ln_input_message_map(j - 1).rateGroup * 100) - ln_input_message_map(j - 1).msgOffset
                                If latest_offset Mod offset <> 0 Then
                                    latest_offset = latest_offset - (latest_offset Mod offset)
                                End If
                                'convert the latest_offset into slot number
                                z = (latest_offset \ offset)

                                If faster_than_20ms_used AndAlso z > (10000 \ offset) Then
                                    z = (10000 \ offset)
                                End If
                                x = z

                                'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                                For x = x To 1 Step -1
                                    If ln_input_slot_map(x - 1).rateGroup = 0 Then

                                        ln_input_slot_map(x - 1).blockNam = ln_input_message_map(j - 1).blockNam
                                        ln_input_slot_map(x - 1).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam

                                        ln_input_slot_map(x - 1).rateGroup = ln_input_message_map(j - 1).rateGroup
                                        ln_input_slot_map(x - 1).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                        ln_input_slot_map(x - 1).msgNumber = ln_input_message_map(j - 1).msgNumber
                                        ln_input_slot_map(x - 1).msgType = ln_input_message_map(j - 1).msgType
                                        ln_input_slot_map(x - 1).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                        Exit For
                                    End If
                                Next x

                                If x <= 0 Then
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockNam = ln_input_message_map(j - 1).blockNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).blockCodeNam = ln_input_message_map(j - 1).blockCodeNam
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).rateGroup = ln_input_message_map(j - 1).rateGroup

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgOffset = (x * offset) + ln_input_message_map(j - 1).msgOffset

                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgNumber = ln_input_message_map(j - 1).msgNumber
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).msgType = ln_input_message_map(j - 1).msgType
                                    ln_messages_that_couldnt_fit(num_messages_couldnt_fit).redundantUsed = ln_input_message_map(j - 1).redundantUsed
                                    num_messages_couldnt_fit = num_messages_couldnt_fit + 1

                                End If
                            End If

                    End Select

                Next j 'FOR j = 1 TO 128

                msg_spacer = msg_spacer - 1
            Loop While msg_spacer >= -1

            Dim longest_number As Integer

            x = 0
            num_output_messages_couldnt_fit = 0

            'OUTPUTS--------------------------------------------------
            'OUTPUT: Padding out the low speed groups---------------------
            msg_spacer = 5
            ' Same slowest-first order and empty final pass as for inputs. Outputs use a single
            ' pass with no split by type.
            Do
                For y = 1 To num_output_messages
                    'only put messages in the current group we are working on
                    If ln_output_message_map(y - 1).rateGroup = 5 * 2 ^ msg_spacer Then

                        'makes sure the rtd starts of a slot and not just somewhere (e.g .15, .1, and then .5 into 1 slot)
                        latest_offset = (ln_output_message_map(y - 1).rateGroup * 100) - OUTPUT_PROCESSING_TIME
                        'convert the latest_offset into slot number
                        latest_offset = latest_offset \ offset

                        ' Outputs have a slot map of their own, so they never compete with inputs
                        ' for a slot. The latest slot always uses OUTPUT_PROCESSING_TIME, not the
                        ' stored msgOffset. For example, rate group 10 at 1000 gives 1000 - 200 =
                        ' 800 and 800 \ 125 = 6. The stored slot offset still adds the message's
                        ' own msgOffset.
                        If faster_than_20ms_used AndAlso latest_offset > (10000 \ offset) Then
                            latest_offset = (10000 \ offset)
                        End If
                        x = latest_offset

                        'make it possible to get split up timings (e.g. .5 messages in .2, .1, .1, .1)
                        For x = x To 1 Step -1
                            If ln_output_slot_map(x - 1).rateGroup = 0 Then

                                ln_output_slot_map(x - 1).blockNam = ln_output_message_map(y - 1).blockNam
                                ln_output_slot_map(x - 1).blockCodeNam = ln_output_message_map(y - 1).blockCodeNam

                                ln_output_slot_map(x - 1).rateGroup = ln_output_message_map(y - 1).rateGroup
                                ln_output_slot_map(x - 1).msgOffset = (x * offset) + ln_output_message_map(y - 1).msgOffset

                                ln_output_slot_map(x - 1).msgNumber = ln_output_message_map(y - 1).msgNumber
                                ln_output_slot_map(x - 1).msgType = ln_output_message_map(y - 1).msgType
                                ln_output_slot_map(x - 1).redundantUsed = ln_output_message_map(y - 1).redundantUsed
                                Exit For
                            End If
                        Next x

                        If x <= 0 Then
                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).blockNam = ln_output_message_map(y - 1).blockNam
                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).blockCodeNam = ln_output_message_map(y - 1).blockCodeNam
                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).rateGroup = ln_output_message_map(y - 1).rateGroup

                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).msgOffset = (x * offset) + ln_output_message_map(y - 1).msgOffset

                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).msgNumber = ln_output_message_map(y - 1).msgNumber
                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).msgType = ln_output_message_map(y - 1).msgType
                            ln_output_messages_that_couldnt_fit(num_output_messages_couldnt_fit).redundantUsed = ln_output_message_map(y - 1).redundantUsed
                            num_output_messages_couldnt_fit = num_output_messages_couldnt_fit + 1

                        End If
                    End If

                Next y 'For y = 1 To num_output_messages
                msg_spacer = msg_spacer - 1
            Loop While msg_spacer >= -1

            'Putting the messages into the grid
            If Convert.ToInt32(Baud.SelectedItem) = 500 Then
                ' The column count is the slot count for the speed: 64 at 500, 128 at 1000, 32 at
                ' 250, 16 at 125. x starts at the last column. longest_number is the number of
                ' slots past the 20 ms cap, e.g. 128 - 10000 \ 125 = 48 at 1000, 64 - 40 = 24 at
                ' 500, 32 - 20 = 12 at 250 and 16 - 10 = 6 at 125.
                DataGridView1.ColumnCount = 64
                DataGridView1.GridColor = Color.Black
                x = 127 \ 2
                longest_number = 24

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 1000 Then
                DataGridView1.ColumnCount = 128
                DataGridView1.GridColor = Color.Black
                x = 254 \ 2
                longest_number = 24 * 2

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 250 Then
                DataGridView1.ColumnCount = 32
                DataGridView1.GridColor = Color.Black
                x = 63 \ 2
                longest_number = 24 \ 2

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 125 Then
                DataGridView1.ColumnCount = 16
                DataGridView1.GridColor = Color.Black
                x = 31 \ 2
                longest_number = 24 \ 4
            End If

            'longest is the length of the number
            For j = 0 To x
                ' Input slots are painted right to left: slot j lands in column x, counted down
                ' from the last column, so slot 0 is the rightmost cell. The output grid below
                ' runs left to right.
                If ln_input_slot_map(j).rateGroup <> 0 Then
                    Select Case ln_input_slot_map(j).rateGroup
                        Case Is = 5
                            DataGridView1(x, 0).Style.BackColor = Color.LimeGreen

                        Case Is = 10
                            DataGridView1(x, 0).Style.BackColor = Color.Cyan

                        Case Is = 20
                            DataGridView1(x, 0).Style.BackColor = Color.DodgerBlue

                        Case Is = 40
                            DataGridView1(x, 0).Style.BackColor = Color.MediumPurple

                        Case Is = 80
                            DataGridView1(x, 0).Style.BackColor = Color.SandyBrown

                        Case Is = 160
                            DataGridView1(x, 0).Style.BackColor = Color.DarkKhaki

                    End Select
                Else
                    DataGridView1(x, 0).Style.BackColor = SystemColors.Control
                End If
                x = x - 1
            Next
            If faster_than_20ms_used = True Then
                Me.Label43.Show()
                Me.LineShape8.Show()
                ' Greys the leftmost longest_number columns. On the mirrored input grid these are
                ' the slots past the 10000 \ offset cap, where the capped search never places
                ' anything.
                For j = 0 To longest_number - 1
                    DataGridView1(j, 0).Style.BackColor = Color.Gray
                Next j
            Else
                Me.Label43.Hide()
                Me.LineShape8.Hide()
                longest_number = 0
            End If

            If Convert.ToInt32(Baud.SelectedItem) = 500 Then
                DataGridView2.ColumnCount = 64
                DataGridView2.GridColor = Color.Black
                x = 127 \ 2

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 1000 Then
                DataGridView2.ColumnCount = 128
                DataGridView2.GridColor = Color.Black
                x = 254 \ 2

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 250 Then
                DataGridView2.ColumnCount = 32
                DataGridView2.GridColor = Color.Black
                x = 63 \ 2

            ElseIf Convert.ToInt32(Baud.SelectedItem) = 125 Then
                DataGridView2.ColumnCount = 16
                DataGridView2.GridColor = Color.Black
                x = 31 \ 2
            End If
            For j = 0 To x
                If ln_output_slot_map(j).rateGroup <> 0 Then
                    Select Case ln_output_slot_map(j).rateGroup
                        Case Is = 5
                            DataGridView2(j, 0).Style.BackColor = Color.LimeGreen

                        Case Is = 10
                            DataGridView2(j, 0).Style.BackColor = Color.Cyan

                        Case Is = 20
                            DataGridView2(j, 0).Style.BackColor = Color.DodgerBlue

                        Case Is = 40
                            DataGridView2(j, 0).Style.BackColor = Color.MediumPurple

                        Case Is = 80
                            DataGridView2(j, 0).Style.BackColor = Color.SandyBrown

                        Case Is = 160
                            DataGridView2(j, 0).Style.BackColor = Color.DarkKhaki

                    End Select
                Else
                    DataGridView2(j, 0).Style.BackColor = SystemColors.Control
                End If
            Next
            If faster_than_20ms_used = True Then
                Me.Label44.Show()
                Me.LineShape14.Show()
                ' Greys the last longest_number columns, which on the left-to-right output grid
                ' are the slots past the cap.
                For j = DataGridView2.ColumnCount - 1 To DataGridView2.ColumnCount - longest_number Step -1
                    DataGridView2(j, 0).Style.BackColor = Color.Gray
                Next j
            Else
                Me.Label44.Hide()
                Me.LineShape14.Hide()
                longest_number = 0
            End If

            ' Only the counts are passed. The missed entries stay in the shared arrays filled
            ' above.
            CreateMyListViewIn(num_messages_couldnt_fit)
            CreateMyListViewOut(num_output_messages_couldnt_fit)

            ' lowest_rg becomes the fastest rate group used on either side. With no messages at all
            ' it stays at 500, which leaves both margins large.
            If lowest_group < out_lowest_group Then
                lowest_rg = lowest_group
            Else
                lowest_rg = out_lowest_group
            End If


            Dim input_margin, output_margin As Integer

            ' Remaining time in the fastest group after every input block, each one slot wide.
            ' When outputs share that group, their count in it is subtracted too. Example at 1000,
            ' group 20, 10 inputs and 2 outputs in group 20: 20000 - 1250 - 250 = 18500.
            If out_lowest_group = lowest_rg Then
                'if the other rate group is the same
                input_margin = lowest_rg * 1000 - (num_input_messages * offset) - (out_group_used * offset)
            Else
                'else you have to use a specail formula because one is slower than the other
                input_margin = lowest_rg * 1000 - (num_input_messages * offset)
            End If

            ' Same margin for the output side. When inputs share the fastest group, its input
            ' count is subtracted too.
            If lowest_group = lowest_rg Then
                'if the rg is the same as above use this one
                output_margin = lowest_rg * 1000 - (num_output_messages * offset) - (group_used * offset)
            Else
                output_margin = lowest_rg * 1000 - (num_output_messages * offset)
            End If

            ' A margin under four slots on either side (500 at 1000) shows Label46.
            If input_margin < (4 * offset) Or output_margin < (4 * offset) Then
                Me.Label46.Show()
            Else
                Me.Label46.Hide()
            End If

            'if minor frame is skipped or there is a message that couldn't fit then no go
            If num_messages_couldnt_fit > 0 Or num_output_messages_couldnt_fit > 0 Or input_margin < (4 * offset) Or output_margin < (4 * offset) Then
                ' Overall no-go: any input or output message that missed a slot, or either margin
                ' under four slots.
                Me.Label45.Show()
            Else
                Me.Label45.Hide()
            End If
        Catch myerror As Exception
            ' Shown for any exception. Grids and labels keep whatever state they had reached.
            MsgBox("Error in NTW calc", vbCritical + vbOKOnly, "Error")
        End Try
    End Sub
End Class
