/*
 * Wraps the ePass ND native library (FT_ND_API.dll) through P/Invoke declarations and exposes a
 * few reads from the token. Each device access follows the same native sequence: create a context,
 * open the device, do the work, then close the device and delete the context, so no handle
 * outlives a single call. GetMemorySize and GetSerialNumber go through the private GetProperty
 * helper and decode its 32-byte buffer in different ways. GetHashKey opens the device itself,
 * changes directory, opens a file and calls epas_HashToken with the caller's challenge. A failed
 * context creation returns a zero-filled buffer, while later native failures become exceptions.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace fenleTra.ePass
{
    //概要：ePass NDを制御するクラス
    public class ePass
    {
        //ePass ND API定義
        const uint EPAS_DIR_FROM_MF = 0;
        /// <summary>
        /// Directory and file flags for the native API; EPAS_DIR_TO_PARENT is also reused in
        /// GetHashKey as the response size, because its value is 32.
        /// </summary>
        const uint EPAS_DIR_FROM_CUR_DF = 16;
        const uint EPAS_DIR_TO_PARENT = 32;
        const uint EPAS_FILE_READ = 16;
        /// <summary>
        /// Sequential layout marshals the fields in declaration order into the block epas_OpenFile
        /// fills. GetHashKey passes Marshal.SizeOf of this struct as that block's size, so adding,
        /// removing or reordering fields changes what the native side sees.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct WFileInfo
        {
            public UInt32 lID;
            public UInt32 lFlags;
            public UInt32 lFileSize;
            public Byte ucFileType;
            public Byte ucReadAccess;
            public Byte ucWriteAccess;
            public Byte ucDeleteAccess;
            public Byte ucCryptAccess;
            public Byte ucReserved1;
            public Byte ucReserved12;
            public Byte ucReserved13;
            public int ucReserved14;
            public int ucReserved15;
            public Byte ucGrantedAccess;
            public Byte ucReserved2;
            public Byte ucReserved22;
            public Byte ucReserved23;
            public int ucReserved24;
            public int ucReserved25;
            public int ucReserved26;
            public int ucReserved27;
        };

        /// <summary>
        /// Returns a context handle through hContextHandle; the callers here check for a zero
        /// return before using it and pass it to epas_DeleteContext when done.
        /// </summary>
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_CreateContext
            (out IntPtr hContextHandle,
            UInt32 ulFlags,
            UInt32 ulApiVersion);

        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_OpenDevice
            (IntPtr hContextHandle,
            UInt32 ulQueryType,
            IntPtr pQueryData);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_ChangeDir
            (IntPtr hContextHandle,
            UInt32 ulFlags,
            UInt32 ulDirID,
            [MarshalAs(UnmanagedType.LPStr)]string pucDirName);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_OpenFile
            (IntPtr hContextHandle,
            UInt32 ulFlags,
            UInt32 ulFileID,
            ref WFileInfo pFileInfo,
            UInt32 ulSizeOfFileInfo);
        /// <summary>
        /// The native side writes into pPropData, so the managed array must hold at least
        /// ulPropSize bytes; callers here pass a 32-byte array with sizes 4 or 8.
        /// </summary>
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_GetProperty
            (IntPtr hContextHandle,
            UInt32 ulFlags,
            IntPtr pRefData,
            byte[] pPropData,
            UInt32 ulPropSize);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_HashToken
            (IntPtr hContextHandle,
            UInt32 ulFlags,
            UInt32 ulFileID,
            byte[] pucBuffer,
            UInt32 ulBufferSize,
            out Byte[] pucResponse,
            UInt32 ulRespSize,
            out Byte pulReturnedBytes);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_MD5_HMAC
            (IntPtr hContextHandle,
            UInt32 ulFileID1,
            UInt32 ulFileID2,
            byte[] pucBuffer,
            UInt32 ulBufferSize,
            out Byte[] pucDigest);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_GetLibVersion();

        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_Read
            (IntPtr hContextHandle,
            UInt32 ulFlags,
            UInt32 ulOffset,
            byte[] pucBuffer,
            UInt32 ulBytesToRead,
            out UInt32 pulBytesRead);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern UInt32 epas_CloseDevice(IntPtr hContextHandle);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint epas_DeleteContext
            (IntPtr hContextHandle);
        [DllImport("FT_ND_API.dll", CallingConvention = CallingConvention.StdCall, CharSet = CharSet.Ansi)]
        public static extern uint MD5_Hash(byte[] pucData, uint ulLength, out Byte[] pucDigest);

        // ePassプロパティ情報を取得
        private Byte[] GetProperty(UInt32 PropertyNo, UInt32 ulPropSize)
        {
            IntPtr hContext = System.IntPtr.Zero;
            UInt32 uRet = 0;
            // The buffer is always 32 bytes, whatever ulPropSize is. It is returned untouched when
            // context creation fails, so callers get zeros rather than an exception in that case.
            Byte[] bProp = new Byte[32];

            uRet = epas_CreateContext(out hContext, 0, 0x100);
            if (uRet != 0)
                return bProp;

            // デバイス オープン
            try
            {
                // The empty string is copied to the unmanaged heap and handed to epas_OpenDevice
                // as query data, with query type 1.
                IntPtr lpszDeviceName = Marshal.StringToHGlobalAuto("");
                uRet = epas_OpenDevice(hContext, 1, lpszDeviceName);
                if (uRet != 0)
                {
                    throw new Exception("ePassデバイスオープンエラー");
                }
            }
            catch (Exception tesu)
            {
                // Only the context exists at this point, so only the context is released before
                // rethrowing.
                epas_DeleteContext(hContext);
                throw tesu;
            }

            try
            {
                uRet = epas_GetProperty(hContext, PropertyNo, IntPtr.Zero, bProp, ulPropSize);
                if (uRet != 0)
                    throw new Exception("ePassプロパティ情報取得エラー");
            }
            catch (Exception tesu)
            {
                throw tesu;
            }
            finally
            {
                // デバイスクローズ
                epas_CloseDevice(hContext);
                // Because this runs in finally, the device is closed and the context deleted
                // whether the property read succeeded or threw.
                epas_DeleteContext(hContext);
            }

            return bProp;
        }
        /// <summary>
        /// メモリーサイズを取得
        /// </summary>
        public UInt64 GetMemorySize()
        {
            Byte[] bProp = new Byte[32];
            UInt64 MemSize = 0;
            UInt32 i;

            try
            {
                // Property 1 is read with size 4 and the bytes are combined little-endian, with
                // byte i weighted by 2^(8*i). For example, bytes 00 10 00 00 give 0x10 * 256 =
                // 4096. The loop walks all 32 buffer bytes, but zero bytes add nothing.
                bProp = GetProperty(1, 4);
                for (i = 0; i < 32; i++)
                {
                    if (bProp[i] != 0)
                    {
                        MemSize += (UInt64)(bProp[i] * System.Math.Pow(2, i * 8));
                    }
                }

                return MemSize;
            }
            catch (Exception tesu)
            {
                throw tesu;
            }

        }

        /// <summary>
        /// ユニークなハードウェア番号を取得
        /// </summary>
        public string GetSerialNumber()
        {
            UInt32 i;
            Byte[] bProp = new Byte[32];
            StringBuilder tmp = new StringBuilder("0x");

            // Property 7 is read with size 8.
            bProp = GetProperty(7, 8);
            // Bytes are appended from index 7 down to 0, so the highest index becomes the leading
            // digits. Each byte goes through Convert.ToString base 16 without padding. For
            // example, index 7 = 0x1A followed by index 6 = 0x05 starts the string as 0x1A5.
            for (i = 8; i > 0; i--)
            {
                tmp.Append(System.Convert.ToString(bProp[i - 1], 16).ToUpper());
            }

            return tmp.ToString();
        }

        /// <summary>
        /// APIライブラリのバージョンを取得
        /// </summary>
        public UInt32 GetLibVersion()
        {
            UInt32 Version = 0;
            try
            {
                // Calls the native library directly, with no context or open device.
                Version = epas_GetLibVersion();
            }
            catch (Exception tesu)
            {
                throw tesu;
            }

            return Version;
        }

        /// <summary>
        /// ワンタイムパスワードを取得
        /// </summary>
        /// <param name="ChallengeCode">チャレンジコード</param>
        /// <param name="ChallengeCodeSize">チャレンジコードのサイズ</param>
        /// <returns>ワンタイムパスワード</returns>
        public byte[] GetHashKey(byte[] ChallengeCode, UInt32 ChallengeCodeSize)
        {
            IntPtr hContext = System.IntPtr.Zero;
            UInt32 uRet = 0;
            WFileInfo Info = new WFileInfo();
            byte[] pucResponse = new byte[32];	/* raw data */
            byte[] pucChallenge = new byte[32];
            // Sent to epas_HashToken as the response size; its value is 32, matching the length of
            // pucResponse.
            UInt32 new_size = EPAS_DIR_TO_PARENT;			/* response size */

            epas_GetLibVersion();   //★★　DLL関数を実行するだけでメモリエラー解消

            //ePassスマートメディアへの接続を確立
            uRet = epas_CreateContext(out hContext, 0, 0x100);
            // A context error is reported here by returning a fresh 32-byte zero array instead of
            // throwing, as GetProperty also does.
            if (uRet != 0)
            {
                pucResponse = new byte[32];
                return pucResponse;
            }

            //デバイスをオープン
            try
            {
                // Query data is null here, whereas GetProperty passes an empty string.
                uRet = epas_OpenDevice(hContext, 1, IntPtr.Zero);
                if (uRet != 0)
                {
                    throw new Exception("ePassデバイスオープンエラー");
                }
            }
            catch (Exception tesu)
            {
                epas_DeleteContext(hContext);
                throw tesu;
            }

            // Each native step in this block runs only if the previous one returned 0. The first
            // nonzero result throws and skips the remaining steps, and the finally block still
            // closes the device and deletes the context.
            try
            {
                //フォルダを変更
                uRet = epas_ChangeDir(hContext, ePass.EPAS_DIR_TO_PARENT, 0, "");
                if (uRet != 0)
                {
                    throw new Exception("ePassフォルダ変更エラー" );
                }

                //ファイルをオープン
                uRet = epas_OpenFile(hContext, 48, 1, ref Info,
                        (UInt32)Marshal.SizeOf(typeof(WFileInfo)));
                if (uRet != 0)
                {
                    throw new Exception("ePassファイルオープンエラー");
                }

                //ワンタイムパスワードを取得
                Byte ReturnByte;
                // The caller's challenge and its stated size go to epas_HashToken with flags 1 and
                // file ID 2, after the directory change and the file open on the same context.
                uRet = epas_HashToken(hContext, 1, 2,
                    ChallengeCode, ChallengeCodeSize,
                    out pucResponse, new_size, out ReturnByte);
                if (uRet != 0)
                {
                    throw new Exception("ePassワンタイムパスワード取得エラー");
                }

            }
            catch (Exception tesu)
            {
                throw tesu;
            }
            finally
            {
                //デバイスをクローズ
                epas_CloseDevice(hContext);
                // The device is closed before the context is deleted, on both the success and the
                // exception path.
                epas_DeleteContext(hContext);
            }

            return pucChallenge;
        }

    }
}
