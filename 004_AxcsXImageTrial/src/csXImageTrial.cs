namespace csXImageTrial
{
	/// <summary>
	/// The csXImage control's interface as AxImageBox calls it (signatures taken from its call
	/// sites). Nothing in the program creates the control; this lets the wrapper compile.
	/// </summary>
	public interface IImageBox
	{
		void SaveToFile(string fileName);
		object WriteBinary(TxGraphicsFormat format);
		void ReadBinary(TxGraphicsFormat format, object oLEInput);
		void DrawText(int x, int y, string textString);
		void Clear();
		void Rectangle(int x1, int y1, int x2, int y2);
		void Ellipse(int x1, int y1, int x2, int y2);
		void DrawLine(int x1, int y1, int x2, int y2);
		void Arc(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4);
		void Chord(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4);
		void Crop(int x1, int y1, int x2, int y2);
		void Rotate(float angle);
		void ResizeImage(int newWidth, int newHeight);
		void LoadFromURL(string uRL);
		void NewImage(int newWidth, int newHeight);
		int NewFileSize(TxGraphicsFormat format);
	}

	/// <summary>
	/// The control's event interface, implemented by AxImageBoxEventMulticaster.
	/// </summary>
	public interface IImageBoxEvents
	{
		void OnMouseMove(short shiftState, int x, int y);
		void OnMouseUp(short button, short shiftState, int x, int y);
		void OnMouseDown(short button, short shiftState, int x, int y);
		void OnClick();
		void OnDblClick();
		void OnScroll();
		void OnAcquire();
		void OnAcquireCancel();
		void OnAcquireFinish();
	}

	/// <summary>
	/// Image format argument of WriteBinary, ReadBinary and NewFileSize. No caller names a member,
	/// so none is declared.
	/// </summary>
	public enum TxGraphicsFormat
	{
	}
}
