/*
 * Receives a socket stream in fixed blocks of SingleFramesSize * NbrOfFrames bytes into a ring of
 * MAX_STREAM preallocated buffers and hands finished blocks to a reader. Reception runs either on
 * a dedicated highest-priority thread (Start) or through chained BeginReceive callbacks
 * (StartViaCallback). Both paths fill the buffer at the write index, then ask GetNextStreamBuffer
 * for the next slot and set receiveDone. ReadData takes blocks from the read index. NbrOfFrames
 * and SingleFramesSize must be set before starting, and Initialised is the shared flag that ends
 * reception when it is cleared on overflow, on a closed socket, on an error or by Stoop.
 */
using System;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;

namespace CallaLor.ZenlaRix
{
	public class AsyncClientStream
	{
		public int NbrOfFrames;
		public int SingleFramesSize;
		public int DataStreamSize;

		private const int MAX_STREAM = 1000;
		private byte[][] bStreamDataBuffer= new byte[MAX_STREAM][];
		private ManualResetEvent receiveDone= new ManualResetEvent(false);

		private AsyncCallback acReadCallBack;

		private Socket sClient;

		private int WriteStreamIndex;
		private int ReadStreamIndex;
		private int CurrentReceive;
		private bool Initialised;

		private Thread	ClientThread;

		private byte[] CurrentSocketBuffer;

		/// <summary>
		/// The first call resets the indices, computes the block size, allocates every buffer and
		/// returns slot 0. Later calls advance the write index and return that slot, or return null
		/// and clear Initialised when the ring is full.
		/// </summary>
		private byte[] GetNextStreamBuffer(Socket SocketClient)
		{
			int Save= 0;

			// Zero sizes give null, so Start and StartViaCallback return false.
			if(NbrOfFrames == 0 || SingleFramesSize == 0)
				return null;

			if(!Initialised)	
			{
				Initialised= true;
				WriteStreamIndex= 0;
				ReadStreamIndex= 0;
				CurrentReceive= 0;
				DataStreamSize= SingleFramesSize * NbrOfFrames;

				try
				{
					Save= SocketClient.ReceiveBufferSize;
					// The requested socket buffer is twice the ring's total size; for example, 10
					// frames of 8 bytes give 80 * 1000 * 2 = 160000 bytes. If setting it throws,
					// the previous size is written back.
					if(SocketClient.ReceiveBufferSize < DataStreamSize*MAX_STREAM*2)
						SocketClient.ReceiveBufferSize= DataStreamSize*MAX_STREAM*2;
				}
				catch{SocketClient.ReceiveBufferSize= Save;}

				for( int i= 0; i < MAX_STREAM; i++)
				{
					bStreamDataBuffer[i]= new byte[DataStreamSize];
				}
				return bStreamDataBuffer[0];
			}

			// One slot always stays empty so a full ring differs from an empty one. With read 0,
			// write 998 advances to 999, but write 999 would wrap to 0 and so overflows.
			if((WriteStreamIndex+1)%MAX_STREAM != ReadStreamIndex)		
			{
				WriteStreamIndex= (WriteStreamIndex + 1) % MAX_STREAM;
				return bStreamDataBuffer[WriteStreamIndex];
			}

			// Reception ends here, so a reader returns null once it has drained the ring.
			Initialised= false;
			MessageBox.Show("Sample buffer overflow", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);

			return null;
		}

		private void ClientThreadFct()
		{
			int nStatus= 0;

			try
			{
				while(Initialised && sClient.Connected && CurrentSocketBuffer != null)
				{	
					// Each receive goes into the unfilled tail of the current block, so a block
					// may arrive over several calls.
					nStatus = sClient.Receive(CurrentSocketBuffer, CurrentReceive, DataStreamSize - CurrentReceive , SocketFlags.None); 
					if( nStatus > 0)
					{
						CurrentReceive+= nStatus;
						if(CurrentReceive == DataStreamSize)
						{
							CurrentReceive= 0;
							// A null buffer here (overflow) ends the while loop.
							CurrentSocketBuffer= GetNextStreamBuffer(sClient);
							receiveDone.Set();
						}
					}
					else
					{
						// Zero bytes received means the module closed the connection.
						if(Initialised)
						{
							MessageBox.Show("MSX-E module have close the socket connection.\nThis stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
							Initialised= false;
							receiveDone.Set();
						}
						return;
					}
				}
			}
			catch(Exception e )
			{
				if(Initialised)
				{
					Initialised= false;
					receiveDone.Set();
					// Display message Box
					MessageBox.Show("Socket reception exception occur : " + e.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				}
			}
		}
		public bool Start(Socket SocketClient)
		{
			CurrentSocketBuffer= GetNextStreamBuffer(SocketClient);

			if(CurrentSocketBuffer != null)
			{
				sClient = SocketClient;
				sClient.ReceiveTimeout = 0;

				ClientThread= new Thread(new ThreadStart(ClientThreadFct));
				ClientThread.Priority = System.Threading.ThreadPriority.Highest;
				ClientThread.Start();

				return true;
			}

			return false;
		}
		public bool StartViaCallback(Socket SocketClient)
		{
			CurrentSocketBuffer= GetNextStreamBuffer(SocketClient);

			if(CurrentSocketBuffer != null)
			{
				acReadCallBack = new AsyncCallback(ReadCallBack);

				sClient = SocketClient;
				sClient.ReceiveTimeout = 0;

				// Only the first receive is started here; ReadCallBack starts each later one.
				sClient.BeginReceive(CurrentSocketBuffer,0, DataStreamSize, System.Net.Sockets.SocketFlags.None, acReadCallBack, null);

				return true;
			}

			return false;
		}

		public bool Stoop()
		{
			if(Initialised)
			{
				Initialised= false;
				// receiveDone is set after the shutdown so that a reader blocked in ReadData wakes
				// and sees that reception has stopped.
				sClient.Shutdown(SocketShutdown.Both);
				receiveDone.Set();
				return true;
			}
			return false;
		}

		/// <summary>
		/// Blocks until a block is available; returns null once reception has stopped and every
		/// received block was taken.
		/// </summary>
		public byte[] ReadData()
		{
			byte[] bOut= null;

			// Blocks still unread after reception stops are returned before null.
			while((Initialised || WriteStreamIndex != ReadStreamIndex) && bOut == null)
			{
				if(WriteStreamIndex != ReadStreamIndex)
				{
					bOut= bStreamDataBuffer[ReadStreamIndex];
					// Slots from the read index up to, but not including, the write index are
					// complete.
					ReadStreamIndex= (ReadStreamIndex + 1) % MAX_STREAM;
				}
				else
					receiveDone.WaitOne();
			}

			return bOut;
		}
		private void ReadCallBack(IAsyncResult asyn)
		{
			int nStatus;

			if(asyn.IsCompleted && Initialised)
			{	
				// As in ClientThreadFct, a socket error ends the reception instead of escaping on
				// the pool thread.
				try
				{
					nStatus = sClient.EndReceive(asyn);
				}
				catch(Exception e)
				{
					if(Initialised)
					{
						Initialised= false;
						receiveDone.Set();
						MessageBox.Show("Socket reception exception occur : " + e.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					}
					return;
				}
				if(nStatus <= 0)
				{
					MessageBox.Show("MSX-E module have close the socket connection.\nThis stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					Initialised= false;
					receiveDone.Set();
					return;
				}
				CurrentReceive+= nStatus;
				if(CurrentReceive == DataStreamSize)
				{
					CurrentReceive= 0;
					CurrentSocketBuffer= GetNextStreamBuffer(sClient);
					receiveDone.Set();
				}

				// The next receive resumes at CurrentReceive, which is zero when a new block
				// starts.
				if(Initialised && CurrentSocketBuffer != null && sClient.Connected)
					sClient.BeginReceive(CurrentSocketBuffer,CurrentReceive, DataStreamSize - CurrentReceive, System.Net.Sockets.SocketFlags.None, acReadCallBack, null);
			}
		}
	}
}
