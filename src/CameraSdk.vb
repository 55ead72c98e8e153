''' <summary>
''' Declares the native entry points of the EDSDK library so the rest of the program can call them
''' as ordinary functions; each one returns an Integer result code and passes native objects around
''' as opaque IntPtr handles. A typical path starts with the SDK initializer and gets the camera
''' list. It walks that list with the child count and child-at-index calls, then opens a session on
''' a camera. It works through properties, streams, images and event handlers before closing the
''' session and terminating. The retain and release pair adjust the native reference count behind
''' the handles. Declarations without Auto marshal strings as ANSI.
''' </summary>
Module CameraSdk
    ''' <summary>
    ''' Calls to the other functions here belong between this initializer and the terminator on the
    ''' next line.
    ''' </summary>
    Declare Function EdsInitializeSDK Lib "EDSDK" () As Integer 'SDKの初期化
    Declare Function EdsTerminateSDK Lib "EDSDK" () As Integer 'SDKの使用終了
    Declare Function EdsRetain Lib "EDSDK" (ByVal p0 As IntPtr) As Integer '参照カウンタのインクリメント
    Declare Function EdsRelease Lib "EDSDK" (ByVal p0 As IntPtr) As Integer '参照カウンタのデクリメント
    ''' <summary>
    ''' The count obtained here bounds the index passed to the next function, and the child handle
    ''' comes back through that function's ByRef IntPtr.
    ''' </summary>
    Declare Function EdsGetChildCount Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As Integer) As Integer 'オブジェクトの子オブジェクト数の取得
    Declare Function EdsGetChildAtIndex Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByRef p2 As IntPtr) As Integer 'オブジェクトの子オブジェクトの取得
    Declare Function EdsGetParent Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As IntPtr) As Integer 'オブジェクの親オブジェクトの取得
    ''' <summary>
    ''' Both the data type and the byte size come back through ByRef arguments; the size tells how
    ''' large a buffer must be given to the data getter below.
    ''' </summary>
    Declare Function EdsGetPropertySize Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Integer, ByRef p3 As NativeInterop.PropertyDataType, ByRef p4 As Integer) As Integer 'プロパティ情報の取得(サイズ/型)
    ''' <summary>
    ''' The last argument is a raw pointer, so the caller allocates memory of at least the stated
    ''' size and reads the value from it after the call.
    ''' </summary>
    Declare Function EdsGetPropertyData Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByVal p4 As IntPtr) As Integer 'プロパティー情報の取得(データ)
    ''' <summary>
    ''' AsAny marshals the Object according to its runtime type, so one declaration accepts
    ''' integers, strings or structures; the size argument has to match what that marshaled value
    ''' occupies.
    ''' </summary>
    Declare Function EdsSetPropertyData Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AsAny)> ByVal p4 As Object) As Integer 'プロパティー情報の設定
    ''' <summary>
    ''' The structure is passed by reference and filled in by the native side, as with the device
    ''' information call below.
    ''' </summary>
    Declare Function EdsGetPropertyDesc Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByRef p2 As NativeInterop.ColorTable) As Integer 'プロパティー値とプロパティー最大・最小値の取得
    ''' <summary>
    ''' The list handle that comes back can be walked with the child count and child-at-index
    ''' functions above.
    ''' </summary>
    Declare Function EdsGetCameraList Lib "EDSDK" (ByRef p0 As IntPtr) As Integer 'カメラリストの取得
    Declare Function EdsGetDeviceInfo Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As NativeInterop.NameEntry) As Integer 'カメラ情報の取得
    ''' <summary>
    ''' A session opened here is closed with the next declaration on the same camera handle.
    ''' </summary>
    Declare Function EdsOpenSession Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'カメラセッションコマンドの送信
    Declare Function EdsCloseSession Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'カメラセッション終了コマンドの送信
    Declare Function EdsSendCommand Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Integer) As Integer 'コマンド起動
    Declare Function EdsSendStatusCommand Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Integer) As Integer 'ステータス設定
    Declare Function EdsSetCapacity Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As NativeInterop.ResultFlag) As Integer 'HDDの空き容量の設定
    ''' <summary>
    ''' Auto lets the runtime pick ANSI or Unicode marshaling for string fields inside the
    ''' structure, unlike the other declarations, which default to ANSI.
    ''' </summary>
    Declare Auto Function EdsGetVolumeInfo Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As NativeInterop.ProcessInfo) As Integer 'ボリューム情報の取得
    Declare Function EdsFormatVolume Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'HDDの初期化
    Declare Function EdsGetDirectoryItemInfo Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As NativeInterop.ProcessEntry) As Integer 'オブジェクトの取得
    Declare Function EdsDeleteDirectoryItem Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'オブジェクトの削除(ディレクトリ/ファイル)
    Declare Function EdsDownload Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As IntPtr) As Integer 'オブジェクトのダウンロード
    Declare Function EdsDownloadCancel Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'オブジェクトのダウンロードキャンセル
    Declare Function EdsDownloadComplete Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'オブジェクトのダウンロード完了
    Declare Function EdsDownloadThumbnail Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As IntPtr) As Integer 'サムネイル画像のダウンロード
    Declare Function EdsGetAttribute Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As NativeInterop.AttributeId) As Integer 'オブジェクトの属性情報取得
    Declare Function EdsSetAttribute Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As NativeInterop.AttributeId) As Integer 'オブジェクトの属性情報設定
    ''' <summary>
    ''' The path String is marshaled as an ANSI string because the declaration has no charset
    ''' modifier; the stream handle comes back through the last argument.
    ''' </summary>
    Declare Function EdsCreateFileStream Lib "EDSDK" (ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As Integer, ByRef p3 As IntPtr) As Integer 'ファイルベースのストリームの作成
    Declare Function EdsCreateMemoryStream Lib "EDSDK" (ByVal p0 As Integer, ByRef p1 As IntPtr) As Integer 'メモリベースのストリームの作成
    ''' <summary>
    ''' Here the path is passed ByRef as an ANSI BSTR, so native code receives a pointer to that
    ''' BSTR rather than a plain character pointer.
    ''' </summary>
    Declare Function EdsCreateFileStreamEx Lib "EDSDK" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AnsiBStr)> ByRef p0 As String, ByVal p1 As NativeInterop.FileStreamOptions, ByVal p2 As NativeInterop.FileAccessMode, ByRef p3 As IntPtr) As Integer 'ファイルベースのストリームの作成
    Declare Function EdsCreateMemoryStreamFromPointer Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByRef p2 As IntPtr) As Integer 'データからメモリイメージへのポインタを持つストリームの作成
    Declare Function EdsGetPointer Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As IntPtr) As Integer 'メモリストリームからの直接参照ポインタ取得
    ''' <summary>
    ''' Data moves through a raw pointer the caller owns; the requested byte count goes in by value
    ''' and the count actually transferred comes back by reference, the same way for writing.
    ''' </summary>
    Declare Function EdsRead Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As IntPtr, ByRef p3 As Integer) As Integer 'ストリームからのデータ読み込み
    Declare Function EdsWrite Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As IntPtr, ByRef p3 As Integer) As Integer 'ストリームへのデータ書き込み
    ''' <summary>
    ''' The offset is a 32-bit Integer measured from the point chosen by the SeekOrigin value.
    ''' </summary>
    Declare Function EdsSeek Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As NativeInterop.SeekOrigin) As Integer 'ストリームの移動
    Declare Function EdsGetPosition Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As Integer) As Integer 'ストリーム内の現在の読み込み/書き込み位置の情報取得
    Declare Function EdsGetLength Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As Integer) As Integer 'ストリーム長の情報取得
    Declare Function EdsCopyData Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As IntPtr) As Integer 'ストリームのコピー
    ''' <summary>
    ''' Each delegate becomes a native function pointer that stays valid only while the managed
    ''' delegate object is reachable, so the caller must keep references to both for as long as the
    ''' SDK may call back; the last argument is an IntPtr context value.
    ''' </summary>
    Declare Function EdsSetProgressCallback Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As NativeInterop.RefBoolProc, ByVal p2 As NativeInterop.ProgressHandler, ByVal p3 As IntPtr) As Integer 'プログレスバーの状況確認とキャンセル機能の設定
    Declare Function EdsCreateImageRef Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As IntPtr) As Integer 'イメージオブジェクト作成
    Declare Function EdsGetImageInfo Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As NativeInterop.ImageSource, ByRef p2 As NativeInterop.WindowPlacement) As Integer 'イメージ情報の取得
    ''' <summary>
    ''' The bounds and size structures go in by value, while the destination stream goes in as a
    ''' handle.
    ''' </summary>
    Declare Function EdsGetImage Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As NativeInterop.ImageSource, ByVal p2 As NativeInterop.ImageType, ByVal p3 As NativeInterop.PlacementBounds, ByVal p4 As NativeInterop.SizeCoords, ByVal p5 As IntPtr) As Integer 'イメージデータの取得
    Declare Function EdsSaveImage Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As NativeInterop.ImageType, ByVal p2 As NativeInterop.HandleRecord, ByVal p3 As IntPtr) As Integer 'イメージの保存
    ''' <summary>
    ''' Boolean is marshaled as a 4-byte Win32 BOOL by default.
    ''' </summary>
    Declare Function EdsCacheImage Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Boolean) As Integer 'イメージデータのキャッシュ有効/無効処理(UI Lock下扱い)
    Declare Function EdsReflectImageProperty Lib "EDSDK" (ByVal p0 As IntPtr) As Integer 'デジタルオブジェクトの属性情報とイメージテータのアップデート(UI Unlock下扱い)
    Declare Function EdsCreateEvfImageRef Lib "EDSDK" (ByVal p0 As IntPtr, ByRef p1 As IntPtr) As Integer 'EVF画像オブジェクトの作成
    Declare Function EdsDownloadEvfImage Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As IntPtr) As Integer 'EVF画像データのダウンロード
    ''' <summary>
    ''' This handler is registered for the whole SDK with no camera handle, and the same delegate
    ''' lifetime rule as for the progress callback applies.
    ''' </summary>
    Declare Function EdsSetCameraAddedHandler Lib "EDSDK" (ByVal p0 As NativeInterop.HandleProc, ByVal p1 As IntPtr) As Integer 'カメラオブジェクトの接続通知設定
    ''' <summary>
    ''' The Integer argument picks the event kind, and the delegate keep-alive rule applies to this
    ''' handler and the two below.
    ''' </summary>
    Declare Function EdsSetPropertyEventHandler Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As NativeInterop.PaintProc, ByVal p3 As IntPtr) As Integer 'プロパティ状態通知に対するコールバック関数設定
    Declare Function EdsSetObjectEventHandler Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As NativeInterop.PairProc, ByVal p3 As IntPtr) As Integer 'オブジェクトデータ通知に対するコールバック関数設定
    Declare Function EdsSetCameraStateEventHandler Lib "EDSDK" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As NativeInterop.TripleProc, ByVal p3 As IntPtr) As Integer 'カメラの状態通知に対するコールバック関数設定
End Module
