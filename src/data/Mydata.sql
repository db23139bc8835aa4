-- 待完成事件表: pending; 未完成事件表: unfinished; 已完成事件表: completed
CREATE TABLE 待完成事件表 (时间 DATETIME PRIMARY KEY, 系统操作 TEXT, 执行文件 TEXT, 闹钟铃声 TEXT, 打开网页 TEXT, 显示信息 TEXT, 重复次数 INTEGER, 间隔时间 TEXT);
CREATE TABLE 未完成事件表 (时间 DATETIME PRIMARY KEY, 系统操作 TEXT, 执行文件 TEXT, 闹钟铃声 TEXT, 打开网页 TEXT, 显示信息 TEXT, 重复次数 INTEGER, 间隔时间 TEXT);
CREATE TABLE 已完成事件表 (时间 DATETIME PRIMARY KEY, 系统操作 TEXT, 执行文件 TEXT, 闹钟铃声 TEXT, 打开网页 TEXT, 显示信息 TEXT, 重复次数 INTEGER, 间隔时间 TEXT);
