/*
 * Part of a partial class that holds an unmanaged controller pointer and calls ReleaseController
 * on Dispose.
 */
using System;

namespace Alrivo.AT200
{
	public partial class VisualFunctionTester
	{
		private unsafe vft.CController* m_Controller;

		public void Dispose()
		{
			System.GC.SuppressFinalize(this);
			ReleaseController();
		}
	}
}
