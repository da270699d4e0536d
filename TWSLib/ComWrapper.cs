namespace TWSLib
{
	/// <summary>
	/// Base of the COM classes: wraps one object of the library, or none.
	/// </summary>
	public class ComWrapper<T>
	{
		protected T data;

		public ComWrapper<T> ConvertFrom(T t)
		{
			data = t;
			return this;
		}

		public T ConvertTo()
		{
			return data;
		}
	}
}
