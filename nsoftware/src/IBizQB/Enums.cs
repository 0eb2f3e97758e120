/*
 * Integer-backed option sets for the IBizQB components' properties, each member with an explicit
 * value. Each component has its own QBConnectionModes enum, and all of them share the same three
 * values, so casting by number carries a value from one to another. Many enums put an unset,
 * unspecified or none member at 0, which is also what default(T) and an uninitialized field hold.
 * The rest give 0 to a real choice.
 */
namespace nsoftware.IBizQB {
    
    
    /// <summary>
    /// Account categories numbered 1 to 16, with 0 left for an account whose type is not given.
    /// </summary>
    public enum AccountAccountTypes : int {
        atUnspecified = 0,
        atAccountsPayable = 1,
        atAccountsReceivable = 2,
        atBank = 3,
        atCostOfGoodsSold = 4,
        atCreditCard = 5,
        atEquity = 6,
        atExpense = 7,
        atFixedAsset = 8,
        atIncome = 9,
        atLongTermLiability = 10,
        atOtherAsset = 11,
        atOtherCurrentAsset = 12,
        atOtherCurrentLiability = 13,
        atOtherExpense = 14,
        atOtherIncome = 15,
        atNonPosting = 16,
    }
    
    /// <summary>
    /// cmDontCare is 0, so an unset mode reads as cmDontCare. 1 and 2 name single-user and
    /// multi-user mode, and every QBConnectionModes enum below repeats these numbers.
    /// </summary>
    public enum AccountQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum AdjustinventoryQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum BillQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CcchargeQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CccreditQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CheckQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CompanyQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CreditmemoQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum CustomerQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum DepositQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Employee kinds 1 to 4, with etUnspecified at 0 when no kind is given.
    /// </summary>
    public enum EmployeeEmployeeTypes : int {
        etUnspecified = 0,
        etRegular = 1,
        etOfficer = 2,
        etStatutory = 3,
        etOwner = 4,
    }
    
    public enum EmployeeGenders : int {
        gUnspecified = 0,
        gMale = 1,
        gFemale = 2,
    }
    
    /// <summary>
    /// Pay frequencies run from shortest (ppDaily, 1) to longest (ppYearly, 7), with ppNotSet at 0.
    /// </summary>
    public enum EmployeePayPeriods : int {
        ppNotSet = 0,
        ppDaily = 1,
        ppWeekly = 2,
        ppBiweekly = 3,
        ppSemimonthly = 4,
        ppMonthly = 5,
        ppQuarterly = 6,
        ppYearly = 7,
    }
    
    public enum EmployeeQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Sick-time accrual periods line up number for number with EmployeeVacationTimeAccrualPeriods;
    /// for example, stEveryPaycheck and vtEveryPaycheck are both 3.
    /// </summary>
    public enum EmployeeSickTimeAccrualPeriods : int {
        stNone = 0,
        stBeginningOfYear = 1,
        stEveryHourOnPaycheck = 2,
        stEveryPaycheck = 3,
    }
    
    /// <summary>
    /// This setting has three states. 0 (tdNotSet) differs from an explicit 2 (tdDoNotUseTimeData),
    /// so "not set" and "no" stay apart.
    /// </summary>
    public enum EmployeeUseTimeDataToCreatePaychecks : int {
        tdNotSet = 0,
        tdUseTimeData = 1,
        tdDoNotUseTimeData = 2,
    }
    
    public enum EmployeeVacationTimeAccrualPeriods : int {
        vtNone = 0,
        vtBeginningOfYear = 1,
        vtEveryHourOnPaycheck = 2,
        vtEveryPaycheck = 3,
    }
    
    public enum EstimateQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum InvoiceQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Item kinds 1 to 11 match ObjsearchItemTypes member for member. Only 0 differs: itUnknown
    /// here, itAll there.
    /// </summary>
    public enum ItemItemTypes : int {
        itUnknown = 0,
        itService = 1,
        itInventory = 2,
        itNonInventory = 3,
        itPayment = 4,
        itDiscount = 5,
        itSalesTax = 6,
        itSubtotal = 7,
        itOtherCharge = 8,
        itInventoryAssembly = 9,
        itGroup = 10,
        itSalesTaxGroup = 11,
    }
    
    public enum ItemQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum JournalentryQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Active-status filter. The all option is 3 here but 1 in ObjsearchPaidStatus, so values can't
    /// be moved between these filters by number.
    /// </summary>
    public enum ObjsearchActiveStatus : int {
        asUnspecified = 0,
        asActiveOnly = 1,
        asInactiveOnly = 2,
        asAll = 3,
    }
    
    public enum ObjsearchItemTypes : int {
        itAll = 0,
        itService = 1,
        itInventory = 2,
        itNonInventory = 3,
        itPayment = 4,
        itDiscount = 5,
        itSalesTax = 6,
        itSubtotal = 7,
        itOtherCharge = 8,
        itInventoryAssembly = 9,
        itGroup = 10,
        itSalesTaxGroup = 11,
    }
    
    /// <summary>
    /// psUnspecified (0) and psAll (1) are separate members, so an unset filter is not the same
    /// value as an explicit request for all.
    /// </summary>
    public enum ObjsearchPaidStatus : int {
        psUnspecified = 0,
        psAll = 1,
        psPaid = 2,
        psUnpaid = 3,
    }
    
    public enum ObjsearchQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Search kinds 1 to 22 name record searches. Kinds 23 to 31 name list searches in the same
    /// order as QblistsListTypes, each 22 higher (ltClass 1 becomes qtClass 23, ltVendorType 9
    /// becomes qtVendorType 31). The last two jump to 100 and 101, with no members between 31 and
    /// 100.
    /// </summary>
    public enum ObjsearchQueryTypes : int {
        qtNone = 0,
        qtVendorSearch = 1,
        qtEmployeeSearch = 2,
        qtBillSearch = 3,
        qtInvoiceSearch = 4,
        qtCreditMemoSearch = 5,
        qtVendorCreditSearch = 6,
        qtSalesReceiptSearch = 7,
        qtPurchaseOrderSearch = 8,
        qtCheckSearch = 9,
        qtCCCreditSearch = 10,
        qtCCChargeSearch = 11,
        qtCustomerSearch = 12,
        qtEstimateSearch = 13,
        qtSalesOrderSearch = 14,
        qtTimeTrackingSearch = 15,
        qtReceivePaymentSearch = 16,
        qtJournalEntrySearch = 17,
        qtItemSearch = 18,
        qtAccountSearch = 19,
        qtDepositSearch = 20,
        qtInventoryAdjustmentSearch = 21,
        qtPriceLevelSearch = 22,
        qtClass = 23,
        qtCustomerType = 24,
        qtJobType = 25,
        qtPaymentMethod = 26,
        qtPayrollItemWage = 27,
        qtSalesTaxCode = 28,
        qtShipMethod = 29,
        qtSalesRep = 30,
        qtVendorType = 31,
        qtOtherTransactionSearch = 100,
        qtOtherListSearch = 101,
    }
    
    /// <summary>
    /// Base that a price-level item adjustment is measured from, with aNotSet at 0 when none is
    /// chosen.
    /// </summary>
    public enum PricelevelItemAdjustRelativeTos : int {
        aNotSet = 0,
        aStandardPrice = 1,
        aCost = 2,
        aCurrentCustomPrice = 3,
    }
    
    /// <summary>
    /// Price-level kinds: 1 for a fixed percentage, 2 for per-item prices, 0 when unspecified.
    /// </summary>
    public enum PricelevelPriceLevelTypes : int {
        tUnspecified = 0,
        tFixedPercentage = 1,
        tPerItem = 2,
    }
    
    public enum PricelevelQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum PurchaseorderQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// List kinds numbered 1 to 9; ltNotSet (0) means no list is chosen.
    /// </summary>
    public enum QblistsListTypes : int {
        ltNotSet = 0,
        ltClass = 1,
        ltCustomerType = 2,
        ltJobType = 3,
        ltPaymentMethod = 4,
        ltPayrollItemWage = 5,
        ltSalesTaxCode = 6,
        ltShipMethod = 7,
        ltSalesRep = 8,
        ltVendorType = 9,
    }
    
    public enum QblistsQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// Certificate store kinds. sstUser is 0, so an unset value of this type selects the user store
    /// rather than none.
    /// </summary>
    public enum QbmsauthorizeSSLCertStoreTypes : int {
        sstUser = 0,
        sstMachine = 1,
        sstPFXFile = 2,
        sstPFXBlob = 3,
        sstPEMKey = 4,
    }
    
    public enum QbobjectQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    /// <summary>
    /// atExistingTransactions is 0, so it is this enum's default value; atCustom is 2.
    /// </summary>
    public enum ReceivepaymentApplyTos : int {
        atExistingTransactions = 0,
        atFutureTransactions = 1,
        atCustom = 2,
    }
    
    public enum ReceivepaymentQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum SalesorderQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum SalesreceiptQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum TimetrackingQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum VendorQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
    
    public enum VendorcreditQBConnectionModes : int {
        cmDontCare = 0,
        cmSingleUserMode = 1,
        cmMultiUserMode = 2,
    }
}
