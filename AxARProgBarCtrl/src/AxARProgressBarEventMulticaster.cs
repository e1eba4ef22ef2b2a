/*
 * Implements the progress bar's COM event interface, holding the AxARProgressBar passed to its
 * constructor.
 */
using System.Runtime.InteropServices;

namespace AxARProgBarCtrl {
	/// <summary>
	/// No class interface is generated, so COM sees only the implemented interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxARProgressBarEventMulticaster : ARProgBarCtrl.__ARProgressBar {
		
		private AxARProgressBar parent;
		
		public AxARProgressBarEventMulticaster(AxARProgressBar parent) {
			this.parent = parent;
		}
	}
}
