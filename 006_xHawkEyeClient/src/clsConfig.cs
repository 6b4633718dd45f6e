using System;
using System.Collections.Generic;
namespace xHawkEyeClient
{
public class clsConfig
{
    #region Variables&Constants
    private const string cFROMCONFIG = "FROMCONFIG";
    private const string cCONNECTIONTYPE = "CONNECTIONTYPE";
    private const string cLOGINID = "LOGINID";
    private const string cREMME = "REMME";
    private const string cBROADCAST = "BROADCAST"; 
    private const string cCOLOR1FROMVAL = "COLOR1FROMVAL";
    private const string cCOLOR1TOVAL = "CCOLOR1TOVAL";
    private const string cCOLOR2FROMVAL = "COLOR2FROMVAL";
    private const string cCOLOR2TOVAL = "COLOR2TOVAL";
    private const string cCOLOR3FROMVAL = "COLOR3FROMVAL";
    private const string cCOLOR3TOVAL = "COLOR3TOVAL";
    private const string cCOLOR4FROMVAL = "COLOR4FROMVAL";
    private const string cCOLOR4TOVAL = "COLOR4TOVAL";
    private const string cLANIP = "IP";
    private const string cINTERNETIP = "PIP";
    private const string cINTERNETIP1 = "PIP1";
    private const string cPORT = "PORT";
    private const string cAMTDIVIDEFACTOR = "AMTDIVIDEFACTOR";
    private const string cNEGATIVEFORMAT = "NEGATIVEFORMAT"; 
    private const bool cBENCRYPTED = true;
    private const string cRate = "Rate";
    private const string cVOLATILITY = "Volatility";
    private const string cDIVIDENTYEILD = "DividentYeild";
    private const string cDays = "Days"; 
    private const string cCall = "Call";
    private const string cPut = "Put";
    private const string cToday = "Today";
    private const string cLotSize = "LotSize";
    private const string cExpire = "Expire";
    private const string  cAutoRefreshVal= "AUTOREFRESHVALUE";
    private const string cAutoRefreshValSTARTSTOP= "AUTOREFRESHSTARTSTOP";
    private const string cAutoSaveVal = "AUTOSAVEVALUE";
    private const string cAutoSaveSTARTSTOP = "AUTOSAVESTARTSTOP";
    private const string cLastRefreshPosn = "LASTREFRESHPOSN";
    private const string cMsgAlert = "MSGALERT";
    private const string cMsgBalloon = "MSGBALLOON";
    private const string cAutoLockVal = "AUTOLOCKVALUE";

    public ClassLibrary.clsPersistValues g_oUserINFO;
    public String g_sServerCfgFilePath;
    #endregion

    #region Constructor
    //Constructors
    public clsConfig()
    {
        g_sServerCfgFilePath = System.Windows.Forms.Application.StartupPath + "\\ServerConf.cfg";
        if ((g_oUserINFO == null))
        {
            g_oUserINFO = new ClassLibrary.clsPersistValues(g_sServerCfgFilePath);
        }
    }
    #endregion

    #region Properties
    public bool isDataLoaded
    {
        get
        {
            return g_oUserINFO.isDataLoaded;
        }
    }

    public xHawkEyeStructures.mdlCommon.eConnType ConnType
    {
        get
        {
            return (xHawkEyeStructures.mdlCommon.eConnType)Enum.Parse(typeof(xHawkEyeStructures.mdlCommon.eConnType), ReadValue(cCONNECTIONTYPE));
        }
    }

    private String FromConfig
    {
        get
        {
            return ReadValue(cFROMCONFIG);
        }
    }

    public Boolean LoadFromConfig
    {
        get
        {
            return ((FromConfig).CompareTo("Y") == 0);
        }
    }

    public String Loginid
    {
        get
        {
            return ReadValue(cLOGINID);
        }
        set
        {
            WriteValue(cLOGINID, value);
        }
    }
    

    public Boolean isInternet
    {
        get
        {
            return (LoadFromConfig && (ConnType == xHawkEyeStructures.mdlCommon.eConnType.eINTERNET));
        }
    }

    public Boolean RemMe
    {
        get
        {
            return (ReadValue(cREMME)).CompareTo("Y") == 0;
        }
        set
        {
            WriteValue(cREMME, (value?"Y":"N"));
        }
    }

    public Boolean Broadcast
    {
        get
        {
            return (ReadValue(cBROADCAST)).CompareTo("N") == 0;
        }
    }


    public double COLOR1FromVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR1FROMVAL));
        }

    }
    public double COLOR1ToVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR1TOVAL));
        }

    }


    public double COLOR2FromVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR2FROMVAL));
        }

    }
    public double COLOR2ToVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR2TOVAL));
        }

    }

    public double COLOR3FromVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR3FROMVAL));
        }

    }
    public double COLOR3ToVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR3TOVAL));
        }

    }


    public double COLOR4FromVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR4FROMVAL));
        }

    }
    public double COLOR4ToVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Dbl(ReadValue(cCOLOR4TOVAL));
        }

    }

    public String LANIP
    {
        get
        {
            return mdlRes_ClientCommon.GetIP(ReadValue(cLANIP));
        }
    }
    public String INTERNETIP
    {
        get
        {
            return mdlRes_ClientCommon.GetIP(ReadValue(cINTERNETIP));
        }
    }
    public String INTERNETIP1
    {
        get
        {
            return mdlRes_ClientCommon.GetIP(ReadValue(cINTERNETIP1));
        }
    }





    public int PORT
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cPORT));
        }
    }
    public int AMTDIVIDEFACTOR
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cAMTDIVIDEFACTOR));
        }
    }

    public int NEGATIVEFORMAT
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cNEGATIVEFORMAT));
        }
    }
    [System.Runtime.CompilerServices.IndexerName("GetIPfromConfig")]
    public string this[Boolean bLan, Boolean bInternet, Boolean bInternet1]
    {
        get
        {
            String sIP = "";
            if(bLan)
                sIP = LANIP;
            else  
                if(bInternet)
                     sIP = INTERNETIP;
                else
                     if( bInternet1)
                           sIP = INTERNETIP1;
            return sIP;
        }

    }
    public String Rate
    {
        get
        {
            return ReadValue(cRate);
        }
        set
        {
            WriteValue(cRate, value);
        }
    }

    public String Volatility
    {
        get
        {
            return ReadValue(cVOLATILITY);
        }
        set
        {
            WriteValue(cVOLATILITY, value);
        }
    }
    public String DividentYeild
    {
        get
        {
            return ReadValue(cDIVIDENTYEILD);
        }
        set
        {
            WriteValue(cDIVIDENTYEILD, value);
        }
    }
    public String Days
    {
        get
        {
            return ReadValue(cDays);
        }
        set
        {
            WriteValue(cDays, value);
        }
    }
    public String Call1
    {
        get
        {
            return ReadValue(cCall);
        }
        set
        {
            WriteValue(cCall, value);
        }
    }
    public String Put
    {
        get
        {
            return ReadValue(cPut);
        }
        set
        {
            WriteValue(cPut, value);
        }
    }
    public String LotSize
    {
        get
        {
            return ReadValue(cLotSize);
        }
        set
        {
            WriteValue(cLotSize, value);
        }
    }
    public String Today
    {
        get
        {
            return ReadValue(cToday);
        }
        set
        {
            WriteValue(cToday, value);
        }
    }
    public String Expire
    {
        get
        {
            return ReadValue(cExpire);
        }
        set
        {
            WriteValue(cExpire, value);
        }
    } 
    public int AutoRefreshVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cAutoRefreshVal));
        }
        set
        {
            WriteValue(cAutoRefreshVal, value.ToString());
        }
    }
    public String AutoRefreshValSTARTSTOP
    {
        get
        {
            return ReadValue(cAutoRefreshValSTARTSTOP);
        }
        set
        {
            WriteValue(cAutoRefreshValSTARTSTOP, value);
        }
    }
    public int AutoSaveVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cAutoSaveVal));
        }
        set
        {
            WriteValue(cAutoSaveVal,  value.ToString());
        }
    }
    public String AutoSaveSTARTSTOP
    {
        get
        {
            return ReadValue(cAutoSaveSTARTSTOP);
        }
        set
        {
            WriteValue(cAutoSaveSTARTSTOP, value);
        }
    }
    public Int16 LastRefreshPosn
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int16(ReadValue(cLastRefreshPosn));
        }
        set
        {
            WriteValue(cLastRefreshPosn, value.ToString());
        }
    }
    public int AutoLockVal
    {
        get
        {
            return ClassLibrary.mdlCommon.Conv2Int(ReadValue(cAutoLockVal));
        }
        set
        {
            WriteValue(cAutoLockVal, value.ToString());
        }
    }

    public bool MsgAlert
    {
        get
        {
            return ReadValue(cMsgAlert).CompareTo("-1") == 0;
        }
        set
        {
            WriteValue(cMsgAlert, value.ToString());
        }
    }

    public bool MsgBalloon
    {
        get
        {
            return ReadValue(cMsgBalloon).CompareTo("-1") == 0;
        }
        set
        {
            WriteValue(cMsgBalloon, value.ToString());
        }
    }
    #endregion
    
    #region Methods
    public string  ReadValue(String sFieldName)
    {
        string sFieldVal = "";
        try
        {
            if ((g_oUserINFO.ReadValue(sFieldName).CompareTo("") != 0))
                sFieldVal = g_oUserINFO.ReadValue(sFieldName);
        }
        catch(Exception oEx)
        {
            ClassLibrary.mdlCommon.ErrorLog(oEx);
        }
        return sFieldVal;
    }

    public void WriteValue(String sFieldName,String sFieldVal)
    {
        try
        {
            g_oUserINFO.WriteValue(sFieldName, sFieldVal);
            g_oUserINFO.SaveToFile(true);
        }
        catch (Exception oEx)
        {
            ClassLibrary.mdlCommon.ErrorLog(oEx);
        }
    }
    public void SetConnType(Boolean bLan,Boolean bInternet,Boolean bInternet1)
    {
        try
        {
            Int16 iConnType=0;
            
                if(bInternet)
                    iConnType=(short)xHawkEyeStructures.mdlCommon.eConnType.eINTERNET; 
                else if(bInternet1)
                    iConnType=(short)xHawkEyeStructures.mdlCommon.eConnType.eMULTILAN;
            WriteValue(cCONNECTIONTYPE, iConnType.ToString());
        }
        catch (Exception oEx)
        {
            ClassLibrary.mdlCommon.ErrorLog(oEx);
        }
    }

   
    public void RemoveField(String sFieldName)
    {
        try
        {
            g_oUserINFO.Remove(sFieldName);
            g_oUserINFO.SaveToFile(true);
        }
        catch (Exception oEx)
        {
            ClassLibrary.mdlCommon.ErrorLog(oEx);
        }
    }
    #endregion
    
}
}
