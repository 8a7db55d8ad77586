' Finishes a background transaction run on this form. It hides the wait indicator, re-enables the
' process button, and then routes the outcome by comparing the text of ResponseTypeBox,
' MenuTypeBox and several code boxes with Base64 literals decoded as UTF-8. The top-level If
' blocks are independent, not chained, so one completion can run several blocks one after another.
' A matched branch calls a case handler, then a record update and/or view refresh, usually
' ResetInputFields, clears InputBox and calls Menuutama.pesan. FinishProcess closes the run unless
' an exception reaches the Catch.
Imports System.Text

Partial Public Class Frmtrx1
    Inherits Form

    ''' <summary>
    ''' The branch choice comes from the text boxes, not from e.Result, e.Error or e.Cancelled, so
    ''' those boxes must already hold the response fields when the worker completes.
    ''' BackgroundWorker raises this event on the thread that started the worker, normally the UI
    ''' thread, which is why controls are used directly here.
    ''' </summary>
    Private Sub TransactionWorker_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TransactionWorker.RunWorkerCompleted
        ' The whole dispatch sits in one Try. An exception from any handler or comparison stops
        ' the remaining blocks and skips FinishProcess. The wait UI is still restored because that
        ' happens first.
        Try
            ' The wait UI is torn down before any branch runs, so the user gets the form back even
            ' if a later handler throws.
            WaitPicture.Visible = False
            WaitLabel.Visible = False
            WaitPanel.Visible = False
            ProcessButton.Enabled = True

            ' Each literal is decoded again at every comparison through Convert.FromBase64String
            ' and Encoding.UTF8. A literal that is not valid Base64 throws FormatException, which
            ' lands in the Catch below. This first group selects on PaymentStatusBox once
            ' ResponseTypeBox matches.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QklMTCBQQVk=")) Then
                ' This first status match has an empty body. A status equal to this literal still
                ' counts as handled for this group, because the ElseIf chain below is then
                ' skipped.
                If PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("IElOUVVJUllfVQ==")) Then

                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5RVUlSWV9VTlBBSUQ=")) Then
                    ' Every payment branch follows the same order. The case handler runs first,
                    ' then UpdateTransactionRecord, then RefreshPaymentView, so the view shows the
                    ' record as updated. InputBox is cleared before Menuutama.pesan.
                    HandlePaymentCase1()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEFZTUVOVF9VTlBBSUQ=")) Then
                    HandlePaymentCase2()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEFZTUVOVF9QQUlE")) Then
                    HandlePaymentCase3()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEFZTUVOVF9CQVRBTF9CWV9VU0VS")) Then
                    HandlePaymentCase4()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEZNX1RSQU5TQUNUSU9OX1BBWUlOR19ETyBQUk9DRVNT")) Then
                    HandlePaymentCase5()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf PaymentStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    HandlePaymentCase6()
                    UpdateTransactionRecord()
                    RefreshPaymentView()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            ' The error group selects on ErrorCodeBox. Unlike the payment group, each branch also
            ' calls ResetInputFields after RefreshErrorView and before InputBox is cleared.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TEtT")) Then
                ' This ErrorCodeBox literal is the same text as the one compared with
                ' ResultCodeBox at the start of the next group. Which group runs still depends
                ' only on ResponseTypeBox.
                If ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEVSTUlTSU9OX0RFTklFRA==")) Then
                    HandleErrorCase1()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TElNSVRfRVhDRUVERUQ=")) Then
                    HandleErrorCase2()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5TVUZGSUNJRU5UTF9CQUxBTkNF")) Then
                    HandleErrorCase3()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5WQUxJRF9QUkVQQUlE")) Then
                    HandleErrorCase4()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5WQUxJRF9XSVRIRFJBV0FM")) Then
                    HandleErrorCase5()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ErrorCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5WQUxJRF9QQVlNRU5U")) Then
                    HandleErrorCase6()
                    UpdateTransactionRecord()
                    RefreshErrorView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            ' The result group selects on ResultCodeBox. Its branches never call
            ' UpdateTransactionRecord, so outcomes here only refresh the result view and reset
            ' inputs.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("T1ZPTw==")) Then
                If ResultCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UEVSTUlTSU9OX0RFTklFRA==")) Then
                    HandleResultCase1()
                    RefreshResultView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ResultCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VElNRV9FWFBJUkVEX1RSWA==")) Then
                    HandleResultCase2()
                    RefreshResultView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ResultCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TUVSQ0hBTlRfTk9UX1JFR0lTVEVSRUQ=")) Then
                    HandleResultCase3()
                    RefreshResultView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ResultCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5WQUxJRF9NRVJDSEFOVF9BVVRI")) Then
                    HandleResultCase4()
                    RefreshResultView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf ResultCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9CSUxFTlVNQkVSX05PVF9SRUdJU1RFUkVE")) Then
                    HandleResultCase5()
                    RefreshResultView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            ' The status group selects on StatusCodeBox. Its branches are not uniform, and the two
            ' calls singled out in the comments below show where they differ.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9QQVk=")) Then
                If StatusCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VDQ0VTUw==")) Then
                    HandleStatusCase1()
                    ' This success branch calls ApplyStatusDefaults instead of RefreshStatusView,
                    ' unlike the other status branches.
                    ApplyStatusDefaults()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf StatusCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9QQVlfUEVORElOR19ESVNCVVJTRQ==")) Then
                    HandleStatusCase2()
                    RefreshStatusView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf StatusCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9QQVlfUFJJTkNJUEFMX0FOREJUSVJUSUE=")) Then
                    ' This branch, and the two after it, call ResetInputFields but do not clear
                    ' InputBox. Whatever was typed stays in place before Menuutama.pesan.
                    HandleStatusCase3()
                    RefreshStatusView()
                    ResetInputFields()
                    Menuutama.pesan()
                ElseIf StatusCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9QQVlfRE9fV0lU")) Then
                    HandleStatusCase4()
                    RefreshStatusView()
                    ResetInputFields()
                    Menuutama.pesan()
                ElseIf StatusCodeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                    HandleStatusCase5()
                    RefreshStatusView()
                    ResetInputFields()
                    Menuutama.pesan()
                End If
            End If

            ' This test uses the same literal as the status group above, so whenever that group
            ' was entered, HandleStatusCase2 and RefreshStatusView run again here. This happens
            ' whatever StatusCodeBox holds, and even when no status branch matched.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TU9QQVk=")) Then
                HandleStatusCase2()
                RefreshStatusView()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' Response types in this list share one path: PrepareResponse builds the output and
            ' ShowResponse displays it. VB's Or evaluates every comparison, so all literals are
            ' decoded on each call, even after an early match.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkVHSVNUUkFT")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkVHSVNUUkFTSQ==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VU5SRUdJU1RFUg==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QUNUSVZBVElPTg==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U2V0dGluZyBBa3VuIDFjbGljaw==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("WEw=")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TEdJTg==")) Then
                PrepareResponse()
                ShowResponse()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' This is the same PrepareResponse/ShowResponse path for a second set of response
            ' types. Several entries in the list are the same literal, so those comparisons repeat
            ' without changing the result.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGTA==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGUw==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGTA==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGTA==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGVg==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGTA==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJGMi00")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("")) Then
                PrepareResponse()
                ShowResponse()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' This is a third set of response types routed to PrepareResponse and ShowResponse.
            ' Text that matches more than one of these lists would trigger the path once per list.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TkFNQSBJTkRPTUFSVA==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("VFJBTlNGRVIgQkFOSw==")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QkFOSyBUUkFOU0ZFUiBPUEVSQVNJT05BTCA=")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QkFOSyBTVFJK")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q0FTSCBNQiBJTiBCTkk=")) Or ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TkFNQSBJTkRPTUFSVA==")) Then
                PrepareResponse()
                ShowResponse()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' The menu group selects on MenuTypeBox and then on MenuActionBox. It is independent
            ' of ResponseTypeBox, so a completion can run both a response block and a menu block.
            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("REFTSEJPQVJE")) Then
                If MenuActionBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkVMQVNJ")) Then
                    HandleMenuCase1()
                    RefreshMenuView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf MenuActionBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1RBVFVT")) Then
                    ' This branch calls Menuutama.pesan twice in a row, so whatever it does
                    ' happens twice for this action.
                    HandleMenuCase2()
                    RefreshMenuView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                    Menuutama.pesan()
                ElseIf MenuActionBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TUVOVQ==")) Then
                    HandleMenuCase3()
                    RefreshMenuView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            ' This MenuTypeBox literal is identical to the one tested by each of the nine blocks
            ' that follow, except the block testing the same literal as the group above. A match
            ' therefore runs one action branch here, then LoadMenuItem1 with ShowMenuItem1, then
            ' LoadMenuItem3 to LoadMenuItem9 with their Show calls.
            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                If MenuActionBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("QU5HS1VU")) Then
                    HandleMenuCase4()
                    RefreshMenuView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf MenuActionBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("UkVMQVNJ")) Then
                    HandleMenuCase2()
                    RefreshMenuView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                ' Each Load call comes before its Show call, so the Show step sees what Load put
                ' in place. ResetInputFields runs once per block, so inputs are reset repeatedly
                ' in one pass.
                LoadMenuItem1()
                ShowMenuItem1()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' This block tests the same literal as the group at the start of the menu section.
            ' When that group ran, it is followed here by LoadMenuItem2 and ShowMenuItem2.
            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("REFTSEJPQVJE")) Then
                LoadMenuItem2()
                ShowMenuItem2()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem3()
                ShowMenuItem3()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem4()
                ShowMenuItem4()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem5()
                ShowMenuItem5()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem6()
                ShowMenuItem6()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem7()
                ShowMenuItem7()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem8()
                ShowMenuItem8()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U0FMRE8=")) Then
                LoadMenuItem9()
                ShowMenuItem9()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' The INFO-style response literal here is tested by three consecutive blocks, so one
            ' completion can pass through all three. Each block selects on InfoStatusBox
            ' independently.
            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5GTw==")) Then
                If InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VPUkNFUw==")) Then
                    HandleInfoCase1()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("TUFTVEVSX1BJU0FMX0RVUExJS0FURQ==")) Then
                    HandleInfoCase2()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5GTw==")) Then
                ' This InfoStatusBox literal is the same text as the first one tested in the next
                ' block. A match here runs HandleInfoCase1, and then HandleInfoCase3 as well.
                If InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VDQ0VTUw==")) Then
                    HandleInfoCase1()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VTUEVDVF9BVUZGX0R1cGxpY2F0ZV9UeF9PY2N1cnNfcGxlYXNlX3VwZGF0ZV9TdGF0U18weDAwMDE=")) Then
                    HandleInfoCase2()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VTUEVDVF9BVUZGX1RyeF9EZWNsaW5lZF9wbGVhc2VfdXBkYXRlX1N0YXR1c18weDAwMDQ=")) Then
                    HandleInfoCase5()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            If ResponseTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("SU5GTw==")) Then
                If InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VDQ0VTUw==")) Then
                    HandleInfoCase3()
                    RefreshInfoView()
                    ResetInputFields()
                    InputBox.Clear()
                    Menuutama.pesan()
                ElseIf InfoStatusBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U1VTUEVDVF9BVUZGX0Ry")) Then
                    ' This branch calls RefreshInfoDetails both before and after ResetInputFields,
                    ' so the details are refreshed again once the inputs have been reset.
                    HandleInfoCase4()
                    RefreshInfoDetails()
                    ResetInputFields()
                    RefreshInfoDetails()
                    InputBox.Clear()
                    Menuutama.pesan()
                End If
            End If

            ' In this block and the next, ResetInputFields runs between Load and Show rather than
            ' after Show, so the Show step sees inputs that are already reset.
            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("U09QWVNU")) Then
                LoadMenuItem10()
                ResetInputFields()
                ShowMenuItem10()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' This literal is repeated by each block down to the last menu block. A match runs
            ' LoadMenuItem11 through LoadMenuItem20 in order, each followed by its Show call.
            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem11()
                ResetInputFields()
                ShowMenuItem11()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem12()
                ShowMenuItem12()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem13()
                ShowMenuItem13()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem14()
                ShowMenuItem14()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem15()
                ShowMenuItem15()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem16()
                ShowMenuItem16()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem17()
                ShowMenuItem17()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem18()
                ShowMenuItem18()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem19()
                ShowMenuItem19()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            If MenuTypeBox.Text = Encoding.UTF8.GetString(Convert.FromBase64String("Q09QWVNU")) Then
                LoadMenuItem20()
                ShowMenuItem20()
                ResetInputFields()
                InputBox.Clear()
                Menuutama.pesan()
            End If

            ' FinishProcess runs once after every block has been evaluated, whether one, several
            ' or no blocks matched. It is skipped only when an exception jumped to the Catch.
            FinishProcess()
        Catch ex As Exception
            ' Only the exception message is shown, as an exclamation dialog. The stack trace is
            ' dropped, and the blocks after the failing one do not run.
            MsgBox(ex.Message, vbExclamation)

        End Try

    End Sub
End Class
