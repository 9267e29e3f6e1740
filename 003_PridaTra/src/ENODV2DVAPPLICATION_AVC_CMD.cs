/*
 * Describes a command buffer as nineteen single-byte fields in declaration order: CmdType,
 * SubUnitTypeAndID and Opcode, followed by Operand0 through Operand15. Pack = 1 stops any padding
 * between fields, so the marshalled struct is exactly 3 + 16 = 19 bytes.
 */
using System.Runtime.InteropServices;

namespace PridaTra
{
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct ENODV2DVAPPLICATION_AVC_CMD
    {
        public byte CmdType;

        public byte SubUnitTypeAndID;

        public byte Opcode;

        public byte Operand0;

        public byte Operand1;

        public byte Operand2;

        public byte Operand3;

        public byte Operand4;

        public byte Operand5;

        public byte Operand6;

        public byte Operand7;

        public byte Operand8;

        public byte Operand9;

        public byte Operand10;

        public byte Operand11;

        public byte Operand12;

        public byte Operand13;

        public byte Operand14;

        public byte Operand15;
    }
}
