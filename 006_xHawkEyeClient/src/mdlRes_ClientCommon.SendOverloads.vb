' Each request type gets its own typed SendData2Server entry point. The caller passes a request
' structure, a MessageCodes value and an optional socket ID, and gets back a Boolean. Before
' forwarding, some overloads write the login ID from GetLoginIDForDataReq into the structure; the
' others change nothing. Every overload then passes all three arguments to SendData2Server1 and
' returns its result. Any exception, whether from the login lookup or from the send, is caught and
' logged through ErrorLog_Common with the failing overload's reflection info, and the function
' then ends without a Return, so the caller gets False.
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports xHawkEyeStructures
Imports xHawkEyeStructures.clsUtilityStructures
Imports UTIL.mdlLog


Namespace xHawkEyeClient
    Partial Public Module mdlRes_ClientCommon


        ''' <summary>
        ''' Trade requests are forwarded as they are, with no login stamp, so any login field on
        ''' TradesRequest must already be set by the caller. iSocketID stays -1 when the caller
        ''' leaves it out and is passed on without any check.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As TradesRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                ' GetCurrentMethod is called inside the Catch, so it reports this TradesRequest
                ' overload rather than SendData2Server1. After logging, control reaches End
                ' Function with no Return, so the caller gets False. A thrown exception therefore
                ' looks the same to the caller as a False returned by SendData2Server1.
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As PaymentUtilReqStruct, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' The login ID is written just before forwarding, so any LoginId the caller set is
                ' overwritten. If GetLoginIDForDataReq throws, SendData2Server1 is never reached
                ' and the Catch returns False. Because the parameter is ByVal, a value-type
                ' structure is stamped only in this method's copy, while a reference type is
                ' stamped in the caller's object as well.
                ReqStru.LoginId = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        ''' <summary>
        ''' Asset utility requests get no login stamp and go straight to SendData2Server1 with the
        ''' message code and socket ID unchanged.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As AssetUtility, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        ''' <summary>
        ''' Journal utility requests take the same pass-through path: no field is changed,
        ''' SendData2Server1's result is returned, and False comes back after a logged exception.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As JournalUtility, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        ''' <summary>
        ''' The cheque image type is written with its full path through clsLimit, so this overload
        ''' binds to that exact type without relying on the Imports above. It is forwarded with no
        ''' login stamp.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As xHawkEyeStructures.clsLimit.ChequeImage, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As ClientDataNEW, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' ClientDataNEW spells the field LoginID. The stamp replaces whatever the caller
                ' put there with the value from GetLoginIDForDataReq, the same source every
                ' stamped overload uses.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As LogoutRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' A logout request gets the current login ID written in right before sending. If
                ' the lookup throws, nothing is sent, and False comes back after logging.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As stZonalRemarksData, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' Zonal remarks data are stamped the same way. Because stamping comes before the
                ' forward, the structure that reaches SendData2Server1 carries the current login
                ' ID and not whatever the caller filled in.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        ''' <summary>
        ''' Voucher utility requests are passed through unchanged, with only the shared
        ''' catch-and-log wrapper around the send.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As VoucherUtility, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As ReportReq, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' Report requests get LoginId stamped. VB identifiers are case-insensitive, so
                ' LoginId here and LoginID elsewhere each bind to the member by name, whatever
                ' casing it was declared with.
                ReqStru.LoginId = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                ' The MethodBase captured here identifies the ReportReq overload, and
                ' ErrorLog_Common receives it together with the exception.
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        ''' <summary>
        ''' Circular utility requests go out unchanged, with no login stamp.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As CircularUtility, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        ''' <summary>
        ''' Scrip requests are forwarded as given, so the caller owns every field, including any
        ''' login information.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As ScripRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        ''' <summary>
        ''' Forwarded without changes; this overload only adds exception logging and the
        ''' False-on-exception result around SendData2Server1.
        ''' </summary>
        Public Function SendData2Server(ByVal ReqStru As AZCatRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As stStockUpdate, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' Stock updates carry the current login ID. The assignment comes first, so an
                ' exception in the lookup stops the update from being sent at all.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        '-------------------------------------------------------------------------
        Public Function SendData2Server(ByVal ReqStru As mdlStructureSynergy.SynDataReqStructNew, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            ' The structure comes from mdlStructureSynergy and is forwarded untouched, with the
            ' socket ID defaulting to -1 as in every other overload.
            Try
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        '-----------------------------------------------------------------------------
        Public Function SendData2Server(ByVal ReqStru As stDealerIDRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------


            Try
                ' Dealer ID requests are stamped with the login ID before sending. The purpose
                ' block above lists only ReqStru and MsgCd, but iSocketID is forwarded too.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As stGreekRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' Greek requests are passed through with no change to any field.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As AlertSettings, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' Alert settings are forwarded unchanged, and no login ID is added here.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As EmailSettings, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' Email settings take the same unchanged pass-through to SendData2Server1.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As AlertDetails, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' Alert details are forwarded as given, so any identifying fields must be filled
                ' in by the caller.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ' An exception here is only logged. The caller sees False and gets no exception
                ' object back.
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As ClientEXEVerNo, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' The client executable version structure is forwarded untouched, with no login
                ' stamp.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As ClientLoginRequestNEW, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' The login request is sent without calling GetLoginIDForDataReq, and nothing in
                ' it is modified by this overload.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As ZoneRemarksValidateRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------

            Try
                ' Zone remarks validation requests are stamped with the login ID before
                ' forwarding, matching the zonal remarks data overload above.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As PLMRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try
                ' PLM requests get the login ID written in first, so a failed lookup means no
                ' request goes out.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As xHawkEyeStructures.Custom.IncrMasterDownloadRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try
                ' The incremental master download request is named through the Custom namespace
                ' path and forwarded without changes.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As Allposnfilter, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------

            Try
                ' The field is spelled Loginid on Allposnfilter. Case-insensitive binding makes
                ' this the same kind of stamp as the other overloads, and it overwrites any caller
                ' value.
                ReqStru.Loginid = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As stExpData, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' Expiry data structures are forwarded as they are.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As NetMarginBrWiseRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try

                ' Branch-wise net margin requests go straight through with no login stamp.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                ' GetCurrentMethod here yields this NetMarginBrWiseRequest overload, so the logged
                ' method distinguishes it from the many same-named overloads.
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As SummaryReportRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try

                ' Summary report requests are passed through unchanged, unlike ReportReq above,
                ' which gets a login stamp.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As ArbitrageDataRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' Arbitrage data requests are stamped with the current login ID before the send.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function


        Public Function SendData2Server(ByVal ReqStru As VarMargin, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try

                ' VarMargin structures are forwarded without modification.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As JmPosnRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean

            Try
                ' JmPosnRequest gets the login ID written in before forwarding. As with the other
                ' stamped overloads, an exception in the lookup skips the send and returns False.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

        Public Function SendData2Server(ByVal ReqStru As TradeUpdationRes, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' Trade update responses are sent back to the server unchanged through the same
                ' SendData2Server1 path.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        '----------------------------------------------------------------------------
        Public Function SendData2Server(ByVal ReqStru As ClientMasterRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------
            Try
                ' Client master requests are stamped with the login ID. AdvClientMasterRequest
                ' below is not stamped, so the two paths differ on this point.
                ReqStru.LoginID = GetLoginIDForDataReq()
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try


        End Function

        Public Function SendData2Server(ByVal ReqStru As AdvClientMasterRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------


            Try

                ' The advanced client master request is forwarded with no login stamp, unlike
                ' ClientMasterRequest above.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        Public Function SendData2Server(ByVal ReqStru As MasterRequest, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            '------------------------------------------------------------------------------
            'Purpose: send data to server
            '
            'Input  : ReqStru,MsgCd
            '------------------------------------------------------------------------------


            Try

                ' Master requests are passed through unchanged.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)

            Catch ex As Exception
                ' After logging, the function ends without a Return, so the result is False.
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function


        Public Function SendData2Server(ByVal ReqStru As ClientServer.mdlCustom.FileData, ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            Try
                ' FileData from ClientServer.mdlCustom is forwarded as is, with no login stamp.
                Return SendData2Server1(ReqStru, MsgCd, iSocketID)
            Catch ex As Exception
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function
        ''' <summary>
        ''' This overload is chosen when only a message code, and optionally a socket ID, is passed.
        ''' No login stamp is possible because there is no structure to write it into.
        ''' </summary>
        Public Function SendData2Server(ByVal MsgCd As MessageCodes, Optional ByVal iSocketID As Integer = -1) As Boolean
            'Message codes without any structures will be implemented to differentiate between messages
            Try
                ' Nothing is passed as the payload, so only MsgCd and iSocketID carry information
                ' into SendData2Server1.
                Return SendData2Server1(Nothing, MsgCd, iSocketID)
            Catch ex As Exception
                ' As in the other overloads, the captured MethodBase names this structure-less
                ' overload, and the caller receives False after the exception is logged.
                Dim myMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
                ErrorLog_Common(ex, myMethodBase)
            End Try
        End Function

    End Module
End Namespace
