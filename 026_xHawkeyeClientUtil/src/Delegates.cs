/*
 * Declares delegate signatures for handlers that take client master requests, DataTables, message
 * codes or status text; no state or call order is set here. Every type returns void except
 * DgDataSave, which returns a FuncResponse.
 */
using System;
using System.Data;
using static xHawkEyeStructures.mdlStructures;
using static ClassLibrary.mdlStructure;
using static xCommonStruct.mdlStructures1;

namespace xHawkeyeClientUtil
{
    public delegate void DgDataADVClientSave(AdvClientMasterRequest oAdvClientMasterRequest, DataTable dtSPAN, DataTable dtExposure, DataTable dtMTM, DataTable dtPositionLimit);
    public delegate void DgDataClientReq(ClientMasterRequest stReq);
    /// <summary>
    /// Takes the same arguments as DgDataADVClientSave, with a ClientMasterRequest first and a
    /// seventh DataTable last.
    /// </summary>
    public delegate void DgDataClientSave(ClientMasterRequest stReq,AdvClientMasterRequest oAdvClientMasterRequest, DataTable dtSPAN, DataTable dtExposure, DataTable dtMTM, DataTable dtPositionLimit,DataTable dtCMTMLink);
    public delegate void DgDataNonCashReq();
    public delegate void DgDataNonCashUpdate(DataTable dt);
    public delegate void DgDataReconcile(DataTable dt,MessageCodes MsgCode);
    public delegate void DgDataReq(MasterRequest stReq);
    public delegate void DgDataReq1(string sClientCode, string sDate, string sExchName, string sHolidayDesc);
    public delegate FuncResponse DgDataSave(MasterRequest stReq);
    /// <summary>
    /// DgOpenForm and DgOpenForm1 have identical signatures but are distinct types, so an instance
    /// of one cannot be assigned to the other without wrapping.
    /// </summary>
    public delegate void DgOpenForm(ClientDataNEW ReqStru, MessageCodes MsgCode);
    public delegate void DgOpenForm1(ClientDataNEW ReqStru, MessageCodes MsgCode);
    public delegate void DgReportReq(ClientDataNEW ReqStru, MessageCodes MsgCode, string ReportTitle);
    public delegate void DgReportdtReq(DataTable dt, MessageCodes MsgCode);
    public delegate void DgReqReportData2PerformAction(DataTable dt, ClientDataNEW ReqStru, MessageCodes MsgCode);
    public delegate void DgShowActivity(string Msg);
    /// <summary>
    /// Has EventHandler's shape but is a separate type, so a method group fits both while an
    /// EventHandler instance needs wrapping.
    /// </summary>
    public delegate void dgButtonClick(object sender, EventArgs e);
    public delegate void dgButtonClick1(DataTable dt, MessageCodes MsgCode, int iReportCode, string ctrlMame);
}
