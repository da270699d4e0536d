/*
 * Exposes an IBApi.UnderComp to COM clients through the IUnderComp dispatch interface. The
 * interface's lower-case members forward to the public properties, which read and write the
 * wrapped object held in data. Explicit casts convert between the two types through the base
 * class's ConvertFrom and ConvertTo.
 */
using System;

namespace TWSLib
{
	[System.Runtime.InteropServices.ComVisible(true)]
	public class ComUnderComp : ComWrapper<IBApi.UnderComp>, IUnderComp
	{
		public int ConId
		{
			// When no object is wrapped, reads return zero and writes are silently dropped.
			get { return (data == null) ? 0 : data.ConId; }
			set { if (data != null) data.ConId = value; }
		}
		public double Delta
		{
			get { return (data == null) ? 0.0 : data.Delta; }
			set { if (data != null) data.Delta = value; }
		}
		public double Price
		{
			get { return (data == null) ? 0.0 : data.Price; }
			set { if (data != null) data.Price = value; }
		}

		int IUnderComp.conId { get { return ConId; } set { ConId = value; } }
		double IUnderComp.delta { get { return Delta; } set { Delta = value; } }
		double IUnderComp.price { get { return Price; } set { Price = value; } }

		public static explicit operator ComUnderComp (IBApi.UnderComp uc)
		{
			return new ComUnderComp ().ConvertFrom (uc) as ComUnderComp;
		}
		public static explicit operator IBApi.UnderComp (ComUnderComp cuc)
		{
			return cuc.ConvertTo ();
		}
	}

	[System.Runtime.InteropServices.Guid("E5EE73C4-7D45-428E-A347-821CBF918AA6")]
	[System.Runtime.InteropServices.ComVisible(true)]
	public interface IUnderComp
	{
		/// <summary>
		/// Late-bound COM callers bind to dispatch ids 1 to 3, so keep these ids stable when
		/// members change.
		/// </summary>
		[System.Runtime.InteropServices.DispId (1)] int conId { get; set; }
		[System.Runtime.InteropServices.DispId (2)] double delta { get; set; }
		[System.Runtime.InteropServices.DispId (3)] double price { get; set; }
	}
}
