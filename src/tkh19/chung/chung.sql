CREATE TABLE thongtin (coquan TEXT, diadanh TEXT, donvi TEXT, tendonvi TEXT, chukyso TEXT);
INSERT INTO thongtin VALUES ('VKSND', 'Hà Nam', '35', 'tỉnh Hà Nam', '');
CREATE TABLE dsbieu (bieu TEXT, tenbieu TEXT, lanhdao2 TEXT, tlanhdao2 TEXT, lapbieu TEXT, tlapbieu TEXT, lanhdao TEXT, tlanhdao TEXT, tgthongke TEXT);
INSERT INTO dsbieu VALUES ('CT', 'BÁO CÁO TÌNH HÌNH BẮT, TẠM GIỮ, TẠM GIAM VÀ XỬ LÝ TUẦN', '03/12/2026', '09/12/2026', 'NGƯỜI LẬP BIỂU', 'Nguyễn Văn An', 'VIỆN TRƯỞNG', 'Trần Thị Bình', ' Từ ngày 03/12/2026 đến ngày 09/12/2026');
CREATE TABLE quitacCT (quitac TEXT, diengiai TEXT);
INSERT INTO quitacCT VALUES
('D2+D3+D4+D5 > D1', 'Tổng số bị bắt, tạm giữ nhỏ hơn tổng các loại bắt'),
('D6 > D2', 'Không phê chuẩn lệnh bắt khẩn cấp nhiều hơn số bắt khẩn cấp'),
('D8 > D7', 'Huỷ bỏ quyết định tạm giữ nhiều hơn số bị tạm giữ');
CREATE TABLE nenCT (madong INTEGER, noidung TEXT, solieu INTEGER);
INSERT INTO nenCT VALUES
(1, 'Tổng số người bị bắt, tạm giữ', 0),
(2, 'Bắt khẩn cấp', 0),
(3, 'Bắt người phạm tội quả tang', 0),
(4, 'Bắt người đang bị truy nã', 0),
(5, 'Người phạm tội tự thú, đầu thú', 0),
(6, 'VKS không phê chuẩn lệnh bắt khẩn cấp', 0),
(7, 'Số người bị tạm giữ', 0),
(8, 'VKS huỷ bỏ quyết định tạm giữ', 0),
(9, 'Gia hạn tạm giữ', 0),
(10, 'VKS không phê chuẩn quyết định gia hạn tạm giữ', 0),
(11, 'Khởi tố, chuyển tạm giam', 0),
(12, 'Trả tự do', 0),
(13, 'Áp dụng biện pháp ngăn chặn khác', 0),
(14, 'Tạm giam kỳ trước chuyển sang', 0),
(15, 'Tạm giam mới', 0),
(16, 'VKS không phê chuẩn lệnh tạm giam', 0),
(17, 'VKS không phê chuẩn lệnh bắt tạm giam', 0),
(18, 'VKS huỷ bỏ biện pháp tạm giam', 0),
(19, 'Trốn khi bị tạm giữ, tạm giam', 0),
(20, 'Chết khi bị tạm giữ, tạm giam', 0),
(21, 'VKS trả tự do theo K1 Đ28 Luật TCVKSND', 0),
(22, 'Chỉ tiêu 22', 0),
(23, 'Chỉ tiêu 23', 0),
(24, 'Chỉ tiêu 24', 0),
(25, 'Chỉ tiêu 25', 0),
(26, 'Chỉ tiêu 26', 0),
(27, 'Chỉ tiêu 27', 0),
(28, 'Chỉ tiêu 28', 0),
(29, 'Chỉ tiêu 29', 0),
(30, 'Chỉ tiêu 30', 0),
(31, 'Chỉ tiêu 31', 0),
(32, 'Chỉ tiêu 32', 0),
(33, 'Chỉ tiêu 33', 0),
(34, 'Chỉ tiêu 34', 0),
(35, 'Chỉ tiêu 35', 0),
(36, 'Chỉ tiêu 36', 0),
(37, 'Chỉ tiêu 37', 0),
(38, 'Chỉ tiêu 38', 0),
(39, 'Chỉ tiêu 39', 0),
(40, 'Chỉ tiêu 40', 0),
(41, 'Chỉ tiêu 41', 0),
(42, 'Chỉ tiêu 42', 0);
CREATE TABLE dv (ma TEXT, noidung TEXT);
INSERT INTO dv VALUES
('35', 'VKSND tỉnh Hà Nam'),
('3501', 'VKSND thành phố Phủ Lý'),
('3502', 'VKSND thị xã Duy Tiên'),
('3503', 'VKSND huyện Kim Bảng');
CREATE TABLE dl (ma TEXT, noidung TEXT);
INSERT INTO dl VALUES
('123', 'Giết người'),
('168', 'Cướp tài sản'),
('173', 'Trộm cắp tài sản'),
('249', 'Tàng trữ trái phép chất ma tuý');
