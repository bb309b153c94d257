/*
 * Declares static P/Invoke entry points into the native PISOCAN_CE.dll. Managed code can use them
 * to count boards, read the library version, and initialize, configure, reset, send on and receive
 * from a CAN port chosen by board and port number. Frame fields cross the boundary as separate
 * scalar arguments and a byte array rather than as structures.
 */
using System;
using System.Runtime.InteropServices;

namespace PISOCAN_CE_DotNet
{
    public class CAN200
    {
        #region CAN Compact function
        #region For CAN information function

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_GetDllVersion")]
        public static extern ulong CAN_GetDllVersion();

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_TotalBoard")]
        public static extern int CAN_TotalBoard();
        #endregion

        #region CAN card operation

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_Init")]
        public static extern int CAN_Init(byte BoardNo, byte Port);

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_Reset")]
        public static extern int CAN_Reset(byte BoardNo, byte Port);

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_ConfigWithoutStructure")]
        public static extern int CAN_ConfigWithoutStructure(byte BoardNo, byte Port, uint AccCode, uint AccMask, byte BaudRate);

        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_SendMsgWithOutStruct")]
        public static extern int CAN_SendMsgWithOutStruct(byte BoardNo, byte Port, byte Mode, UInt32 Id, byte Rtr, byte len, byte[] Data);

        /// <summary>
        /// Mode, Id, Rtr and Dlen are written by the native call. Data is marshaled both ways, so
        /// the caller supplies an allocated array whose contents are copied back.
        /// </summary>
        [DllImport("PISOCAN_CE.dll", EntryPoint = "CAN_ReceiveMsgWithOutStruct")]
        public static extern int CAN_ReceiveMsgWithOutStruct(byte BoardNo, byte Port, out byte Mode, out UInt32 Id, out byte Rtr, out byte Dlen, [In, Out] byte[] Data);
        #endregion
        #endregion
    }
}
