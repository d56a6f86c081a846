/*
 * Exception type with no message or data of its own, derived from ApplicationException.
 */
using System;

namespace Alrivo.AT200
{
	public class NoDongleError : ApplicationException
	{
		public NoDongleError() : base()
		{
		}
	}
}
