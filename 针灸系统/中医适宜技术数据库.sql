-- Schema of 中医适宜技术数据库.mdb (an SQLite file here, opened through stubs/OleDb).
-- 病历处方表 and 登录记录表 take their values by position: keep the column order.
CREATE TABLE [其他治疗（费用）表] (名称 TEXT, 费用 CURRENCY, 编号 INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 管理员表 (admin TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT, password TEXT, 备注 TEXT);
CREATE TABLE 医生授权表 ([ID（工号）] TEXT PRIMARY KEY, 医生姓名 TEXT, [密码（口令）] TEXT, [科室（小标题）] TEXT, 医院名称 TEXT, [经度（东经）] INTEGER, [时区（县市区）] TEXT);
CREATE TABLE 病历处方表 (编号 TEXT, 姓名 TEXT, 性别 TEXT, 年龄 TEXT, 联系 TEXT, 主诉 TEXT, 既往史 TEXT, 脉搏 TEXT, 血压 TEXT, 体格检查 TEXT, 辅助检查 TEXT, 中医诊断 TEXT, 西医诊断 TEXT, 穴位方法 TEXT, 留针时间 TEXT, 功能锻炼 TEXT, 开穴 TEXT, 其他治疗 TEXT, 操作 TEXT, 医嘱 TEXT, 医生 TEXT, 日期 DATETIME, 穴位定位帮助 TEXT, 治疗类型 TEXT, 费用 CURRENCY, ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 登录记录表 (登录时间 TEXT, 退出时间 TEXT, 使用时长 TEXT, 医生 TEXT, 主机地址 TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 自定义疾病资料表 (病名 TEXT, 处方参考 TEXT, 其他治疗 TEXT, 操作 TEXT, 医嘱 TEXT, 知识介绍 TEXT, 诊断标准 TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 功能锻炼 (动作名称 TEXT, 描述 TEXT, 来源或书籍 TEXT, 摘录人 TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 穴位定位 (穴位名称 TEXT, 定位描述 TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE 治疗类型 (名称 TEXT, ID INTEGER PRIMARY KEY AUTOINCREMENT);
